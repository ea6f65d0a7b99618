''' <summary>
''' Collects the data for a continuous beam into the shared Ptre object, displays it back, saves or
''' opens it through Aff, and runs the calculation. Affichage_Initial and Affichage both end in
''' Affichage_Commun, which sets the lists and option buttons from Ptre. The Affichage_Neige,
''' Affichage_Devers and Affichage_Mcr helpers show or hide the dependent fields, and are called
''' both when the form is filled and from the CheckedChanged handlers. Lecture is the only path from
''' the screen to Ptre, and saving and calculating both run it first and stop when it clears its
''' flag. The calculation writes a header, then Poutre_flexion, into one RTF writer, and the note is
''' written and opened whether Poutre_flexion succeeds or not.
''' </summary>
Public Class frmPoutre
    Inherits System.Windows.Forms.Form
    ' Poutre continue à travées identiques sous charges réparties identiques (menu F1), sur le
    ' modèle de frmPanne : saisie dans Ptre, calcul par EC3.Poutre_flexion, note Ndc_Poutre_<date>.rtf.

#Region "Evènements masques de saisie"
    ''' <summary>
    ''' Enter and Click select the whole text, as in frmPanne, so typing replaces the value.
    ''' </summary>
    Private Sub Texte_Enter(sender As Object, e As System.EventArgs) Handles TextG.Enter, TextG.Click, TxtQ.Enter, TxtQ.Click,
        TxtPsi0Q.Enter, TxtPsi0Q.Click, TxtPsi2Q.Enter, TxtPsi2Q.Click, TxtSn.Enter, TxtSn.Click, TextL.Enter, TextL.Click,
        TxtDeversNb.Enter, TxtDeversNb.Click, TxtMcr.Enter, TxtMcr.Click
        Dim Texte As TextBox = CType(sender, TextBox)
        ' Starting at 0 over the full length highlights everything, and on an empty box this just
        ' places the caret.
        Texte.SelectionStart = 0
        Texte.SelectionLength = Texte.Text.Length
    End Sub

    Private Sub Texte_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextG.KeyPress, TxtQ.KeyPress,
        TxtPsi0Q.KeyPress, TxtPsi2Q.KeyPress, TxtSn.KeyPress, TextL.KeyPress, TxtMcr.KeyPress
        ' TxtDeversNb is left out of this list and has its own handler, which is the only one that
        ' passes True as the fourth argument.
        Call Gestion_Keypress(e, CType(sender, TextBox), True, False)
    End Sub

    Private Sub TxtDeversNb_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDeversNb.KeyPress
        ' The box is named directly rather than taken from sender, and Lecture later converts its
        ' text with CInt.
        Call Gestion_Keypress(e, TxtDeversNb, True, True)
    End Sub
#End Region

    Private Sub frmPoutre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' On opening, only the defaults are shown and no file is read.
        Call Affichage_Initial()
    End Sub

    ''' <summary>
    ''' Empties the entry fields and shows the defaults held by Ptre (section, grade, supports,
    ''' restraint, deflection case, Mcr choice, ψ factors).
    ''' </summary>
    Private Sub Affichage_Initial()
        With Ptre
            Me.txtNomPoutre.Text = String.Empty
            Me.TextG.Text = String.Empty
            Me.TxtQ.Text = String.Empty
            ' The ψ boxes are the only text boxes not emptied here; they start from the values
            ' already in Ptre.
            Me.TxtPsi0Q.Text = .Chge.ψ0q.ToString("#0.00")
            Me.TxtPsi2Q.Text = .Chge.ψ2Q.ToString("#0.00")
            Me.ChkbNeige.Checked = False
            Me.ChkbAltitude.Checked = False
            Me.TxtSn.Text = String.Empty
            ' Run after unchecking the box so that the snow value, its labels and the altitude box
            ' are hidden.
            Call Affichage_Neige()
            Me.TextL.Text = String.Empty
            Me.TxtDeversNb.Text = String.Empty
            Me.TxtMcr.Text = String.Empty
            Call Affichage_Commun()
        End With
    End Sub

    ''' <summary>
    ''' Fills the form from Ptre after a file is opened. This is the inverse of Lecture.
    ''' </summary>
    Private Sub Affichage()
        With Ptre
            Me.txtNomPoutre.Text = .Nom
            ' The "##0.00" format always shows two decimals, so a stored 1.5 is displayed as
            ' "1.50".
            Me.TextG.Text = .Chge.Gautre.ToString("##0.00")
            Me.TxtQ.Text = .Chge.Q_s.ToString("##0.00")
            Me.TxtPsi0Q.Text = .Chge.ψ0q.ToString("#0.00")
            Me.TxtPsi2Q.Text = .Chge.ψ2Q.ToString("#0.00")
            Me.ChkbNeige.Checked = .Chge.SnOK
            ' This round-trips with Lecture, which stores 1500 when the box is checked: 1500 >
            ' 1000 checks it again, and 0 leaves it unchecked.
            Me.ChkbAltitude.Checked = (.Chge.Altitude > 1000)
            ' The snow value is written even when snow is off, giving "0.00", but Affichage_Neige
            ' then keeps it hidden.
            Me.TxtSn.Text = .Chge.Sn_s.ToString("##0.00")
            Call Affichage_Neige()
            Me.TextL.Text = .L.ToString("##0.00")
            Me.TxtDeversNb.Text = .devers_Nb.ToString("#0")
            Me.TxtMcr.Text = .Mcr.ToString("##0.00")
            Call Affichage_Commun()
        End With
    End Sub

    ''' <summary>
    ''' The lists and choices that Affichage_Initial and Affichage both take from Ptre.
    ''' </summary>
    Private Sub Affichage_Commun()
        With Ptre
            ' Mod_Prof is 1-based against the 0-based CBMod items; the handler fills CBDim.
            Me.CBMod.SelectedIndex = .Prof.Mod_Prof - 1
            ' Called directly because assigning the index that is already selected raises no
            ' SelectedIndexChanged, and CBDim must hold the right sizes before the next line
            ' searches it.
            Call Liste_Dimensions()
            ' IndexOf gives -1 when the stored size is not in the list, which leaves CBDim with no
            ' selection.
            Me.CBDim.SelectedIndex = CBDim.Items.IndexOf(.Prof.type_prof.ToString("#0"))
            ' Any grade other than 235 or 275 leaves CBacier as it was.
            Select Case .Prof.fy
                Case 235
                    CBacier.SelectedIndex = 0
                Case 275
                    CBacier.SelectedIndex = 1
            End Select
            ' Appui holds the number of supports (2, 3 or 4), CBappui indexes from 0.
            Me.CBappui.SelectedIndex = .Appui - 2
            Me.CBFleche.SelectedIndex = .Fl
            ' A value outside 0 to 2 leaves the three buttons unchanged.
            Select Case .devers
                Case 0 : Me.RbtnDevers0.Checked = True
                Case 1 : Me.RbtnDevers1.Checked = True
                Case 2 : Me.RbtnDevers2.Checked = True
            End Select
            ' Called directly because checking a button that is already checked raises no
            ' CheckedChanged, so the count field would not be updated.
            Call Affichage_Devers()
            Select Case .Mcr_Choix
                Case 1 : Me.RbtnMcrProg.Checked = True
                Case 2 : Me.RbtnMcrLtBeam.Checked = True
            End Select
            ' Called directly for the same reason, so that TxtMcr matches the choice loaded from
            ' Ptre.
            Call Affichage_Mcr()
        End With
    End Sub

    ''' <summary>
    ''' Reads every control into Ptre and checks it. Verif is only set to False here, so the caller
    ''' sets it to True first. Reading goes on after a fault so that one message lists them all.
    ''' </summary>
    Private Sub Lecture(ByRef Verif As Boolean)
        ' Each fault adds one line, so the warning lists every rejected field in the order of the
        ' form.
        Dim Message As String = String.Empty

        Try
            With Ptre
                ' The name is copied without any check.
                .Nom = Me.txtNomPoutre.Text

                ' Each value is converted with CDbl only after gestionderreur accepts the box;
                ' otherwise a line is added and Verif is cleared, and the earlier value stays in
                ' Ptre.
                If gestionderreur(EP1, Me.TextG, True, False, True) Then
                    .Chge.Gautre = CDbl(Me.TextG.Text)
                Else
                    Message = Message + "Défaut de lecture : Charge permanente G" + Environment.NewLine
                    Verif = False
                End If

                ' Q is the only value that passes False as the last argument, and Q_autre becomes
                ' True only for a load above zero, so Q = 0 means no variable load.
                If gestionderreur(EP1, Me.TxtQ, True, False, False) Then
                    .Chge.Q_s = CDbl(Me.TxtQ.Text)
                    .Chge.Q_autre = (.Chge.Q_s > 0)
                Else
                    Message = Message + "Défaut de lecture : Charge d'exploitation Q" + Environment.NewLine
                    Verif = False
                End If
                If gestionderreur(EP1, Me.TxtPsi0Q, True, False, True) Then
                    .Chge.ψ0q = CDbl(Me.TxtPsi0Q.Text)
                Else
                    Message = Message + "Défaut de lecture : coefficient ψ0 Charge d'exploitation" + Environment.NewLine
                    Verif = False
                End If
                If gestionderreur(EP1, Me.TxtPsi2Q, True, False, True) Then
                    .Chge.ψ2Q = CDbl(Me.TxtPsi2Q.Text)
                Else
                    Message = Message + "Défaut de lecture : coefficient ψ2 Charge d'exploitation" + Environment.NewLine
                    Verif = False
                End If

                ' As in frmPanne, switching snow off sets it to zero; the altitude is kept as 1500 or 0.
                If Me.ChkbNeige.Checked Then
                    .Chge.SnOK = True
                    ' The 1500 stored here is what Affichage tests against 1000 to check the
                    ' altitude box again.
                    .Chge.Altitude = If(Me.ChkbAltitude.Checked, 1500, 0)
                    If gestionderreur(EP1, Me.TxtSn, True, False, True) Then
                        .Chge.Sn_s = CDbl(Me.TxtSn.Text)
                    Else
                        Message = Message + "Défaut de lecture : Charge Neige" + Environment.NewLine
                        Verif = False
                    End If
                Else
                    .Chge.SnOK = False
                    .Chge.Altitude = 0
                    ' The snow value is set to zero so that a later display or calculation does
                    ' not carry an old snow load.
                    .Chge.Sn_s = 0
                End If

                ' The index is shifted to the 1-based model number, so a list with no selection
                ' (-1) gives 0.
                .Prof.Mod_Prof = Me.CBMod.SelectedIndex + 1
                If gestionderreurCB(Me.CBDim, EP1) Then
                    ' CInt reads the size text, the same form "#0" that Affichage_Commun searches
                    ' for.
                    .Prof.type_prof = CInt(Me.CBDim.Text)
                Else
                    Message = Message + "Erreur sur la nomenclature du profilé" + Environment.NewLine
                    Verif = False
                End If
                ' With no selection (-1) the grade falls back to 235, the same as the first item.
                Select Case Me.CBacier.SelectedIndex
                    Case -1, 0
                        .Prof.fy = 235
                    Case 1
                        .Prof.fy = 275
                End Select

                ' This mirrors Affichage_Commun (index = supports − 2), and no selection falls
                ' back to 2 supports.
                Select Case Me.CBappui.SelectedIndex
                    Case -1, 0
                        .Appui = 2
                    Case 1
                        .Appui = 3
                    Case 2
                        .Appui = 4
                End Select

                If gestionderreur(EP1, Me.TextL, True, False, True) Then
                    .L = CDbl(Me.TextL.Text)
                Else
                    Message = Message + "Défaut de lecture : Portée de la poutre" + Environment.NewLine
                    Verif = False
                End If

                ' CBFleche's index is the deflection case itself (0 to 4).
                .Fl = Math.Max(Me.CBFleche.SelectedIndex, 0)

                ' If no button is checked, devers keeps its previous value. The restraint count is
                ' read only for 2, so any other choice keeps the old count.
                If Me.RbtnDevers0.Checked Then .devers = 0
                If Me.RbtnDevers1.Checked Then .devers = 1
                If Me.RbtnDevers2.Checked Then
                    .devers = 2
                    If gestionderreur(EP1, Me.TxtDeversNb, True, False, True) Then
                        .devers_Nb = CInt(Me.TxtDeversNb.Text)
                    Else
                        Message = Message + "Défaut de lecture : Nombre de points de maintien latéral" + Environment.NewLine
                        Verif = False
                    End If
                End If

                ' Any state other than RbtnMcrProg checked, including neither button checked,
                ' gives choice 2 and requires a value in TxtMcr.
                Select Case Me.RbtnMcrProg.Checked
                    Case False
                        .Mcr_Choix = 2
                        If gestionderreur(EP1, Me.TxtMcr, True, False, True) Then
                            .Mcr = CDbl(Me.TxtMcr.Text)
                        Else
                            Message = Message + "Défaut de lecture : Moment critique de déversement Mcr" + Environment.NewLine
                            Verif = False
                        End If
                    Case True
                        .Mcr_Choix = 1
                End Select

                ' Shown once, after every field has been read.
                If Verif = False Then
                    MessageBox.Show(Message, "Calculette Métal - module Poutre : module Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End With

        Catch ex As Exception
            ' An unexpected exception shows its text and stack trace and clears Verif, so saving
            ' and calculating stop as they do for a rejected field.
            Message = "Impossible de lire les données." + Environment.NewLine +
                      "Erreur: " + Environment.NewLine +
                      ex.Message + Environment.NewLine +
                      ex.StackTrace
            MessageBox.Show(Message, "Poutre : Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        End Try

    End Sub

    ''' <summary>
    ''' The size lists of frmPanne: CBMod index 0 IPN, 1 IPE.
    ''' </summary>
    Private Sub Liste_Dimensions()
        ' The list is passed the 1-based model number together with the combo box it fills.
        General.Liste_Dimensions(CBMod.SelectedIndex + 1, CBDim)
    End Sub

    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        Call Liste_Dimensions()
    End Sub

    Private Sub Affichage_Neige()
        ' All four snow controls follow the box, and Lecture reads TxtSn only when it is checked.
        LblNeigeCar.Visible = ChkbNeige.Checked
        TxtSn.Visible = ChkbNeige.Checked
        LblNeigeCarUnite.Visible = ChkbNeige.Checked
        ChkbAltitude.Visible = ChkbNeige.Checked
    End Sub

    Private Sub ChkbNeige_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbNeige.CheckedChanged
        Call Affichage_Neige()
        ' Focus moves to the snow value only when snow is switched on.
        If ChkbNeige.Checked Then TxtSn.Focus()
    End Sub

    ''' <summary>
    ''' The count of intermediate restraints is shown only for point restraints (devers 2).
    ''' </summary>
    Private Sub Affichage_Devers()
        LblDeversNb.Visible = RbtnDevers2.Checked
        TxtDeversNb.Visible = RbtnDevers2.Checked
    End Sub

    Private Sub RbtnDevers_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnDevers0.CheckedChanged, RbtnDevers1.CheckedChanged, RbtnDevers2.CheckedChanged
        ' The event fires for both the button being checked and the one being unchecked, so the
        ' update runs twice on each change and ends in the same state.
        Call Affichage_Devers()
    End Sub

    Private Sub Affichage_Mcr()
        ' The value fields are shown only for the second option, which matches Lecture reading
        ' TxtMcr only when RbtnMcrProg is not checked.
        LblMcr.Visible = RbtnMcrLtBeam.Checked
        TxtMcr.Visible = RbtnMcrLtBeam.Checked
        LblMcrUnite.Visible = RbtnMcrLtBeam.Checked
    End Sub

    Private Sub RbtnMcrLtBeam_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMcrLtBeam.CheckedChanged, RbtnMcrProg.CheckedChanged
        Call Affichage_Mcr()
        ' Both buttons raise this handler, and focus moves to the value only when it becomes
        ' visible.
        If RbtnMcrLtBeam.Checked Then TxtMcr.Focus()
    End Sub

    ''' <summary>
    ''' The help buttons write the page number (frmAide: 18 to 21 and 24) before the help form opens.
    ''' </summary>
    Private Sub BtnHlp_Click(sender As Object, e As EventArgs) Handles BtnHlpG.Click, BtnHlpQ.Click, BtnHlpNeige.Click, BtnHlpFleche.Click, BtnHlpDevers.Click
        ' A new help form is created on each click.
        Dim fAide As New frmAide
        Select Case True
            Case sender Is BtnHlpG : Aff.FichierAide = 18
            Case sender Is BtnHlpQ : Aff.FichierAide = 19
            Case sender Is BtnHlpNeige : Aff.FichierAide = 20
            Case sender Is BtnHlpFleche : Aff.FichierAide = 21
            ' Case Else covers BtnHlpDevers.
            Case Else : Aff.FichierAide = 24
        End Select
        fAide.Show()
    End Sub

    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        Try
            With OpenFileDialog
                ' The dialog opens in the folder held in Aff.msgData, or in My Documents when that
                ' is empty.
                If Not (Aff.msgData = String.Empty) Then .InitialDirectory = Aff.msgData
                If (Aff.msgData = String.Empty) Then .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .FileName = ""
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .Title = "Ouvrir le projet"
                .FilterIndex = 1
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                .Multiselect = False
                .RestoreDirectory = True

                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Not (.FileName = "") Then
                        ' As in frmPanne: the project is replaced and the data reset before the read.
                        Aff = New ClsAffaire
                        ' The reset follows the new Aff, so nothing from the previous project is
                        ' kept before the read.
                        Mise_a_zero_generale()
                        Aff.FileName = .FileName
                        Dim strFichList As String
                        strFichList = Aff.FileName
                        Dim StrFichRacine As String = String.Empty
                        Dim Ok As Boolean = True

                        ' The root string comes from the chosen path, and deserialising is
                        ' attempted only if that step leaves Ok set.
                        Lecture_chaine_Racine(strFichList, StrFichRacine, Ok)
                        If Ok Then
                            ' The last argument, 2, is the same value that BtnSauvegarde passes to
                            ' SerializeData.
                            DeSerializeData(.FileName, StrFichRacine, Ok, 2)
                            If Not Ok Then
                                Me.Text = "Poutre : [ aucun fichier de données ]"
                                MessageBox.Show("Pb sur la deserialization du fichier Data", "Ouverture du fichier data: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                Me.Text = "Poutre  :  [ " & strFichList & " ]"
                                ' The fields are refilled only after a successful read; on failure
                                ' only the title and a message change.
                                Affichage()
                            End If
                        Else
                            Me.Text = "Poutre : [ aucun fichier de données ]"
                        End If
                    Else
                        Me.Text = "Poutre : [ aucun fichier de données ]"
                        MessageBox.Show("Aucun nom de fichier Data n'a été indiqué.", "Ouverture du fichier data: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End With
        Catch ex As Exception
            Me.Text = "Poutre : [ aucun fichier de données ]"
            ' Any exception during the dialog or the read lands here, with the file name from Aff
            ' in the caption.
            MessageBox.Show("Erreur lors de la lecture du fichier: " & Environment.NewLine & ex.Message & ex.StackTrace, "Ouverture de fichier data: " & Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        Try
            ' Boite_Sauvegarde supplies the save dialog, and nothing is read until the user
            ' confirms it.
            Dim fich As SaveFileDialog = Boite_Sauvegarde()
            Dim Ok_To_Continue As Boolean = True
            If fich.ShowDialog(Me) = DialogResult.OK Then
                ' Screen values are read before the file name changes, so rejected inputs save nothing.
                Lecture(Ok_To_Continue)
                If Not Ok_To_Continue Then Exit Sub
                ' The file name is stored only after Lecture accepts the data, then it is written
                ' with format 2, which BtnFichier reads back.
                Aff.FileName = fich.FileName
                SerializeData(2)
            End If
        Catch ex As Exception
            Dim msg As String = String.Empty
            msg = "Erreur de sauvegarde de données" & Environment.NewLine &
                "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
            MessageBox.Show(msg, "Calculette Métal - module Poutre : module Sauvegarde", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click
        ' The shared data is reset first so that Affichage_Initial shows the defaults it holds.
        Call General.Mise_a_zero_generale()
        Call Affichage_Initial()
    End Sub

    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim ok_to_continue As Boolean = True
        Dim strFichRtf As String = String.Empty

        ' The screen is read into Ptre first, and any rejected field stops the calculation before
        ' a note is started.
        Lecture(ok_to_continue)
        If Not ok_to_continue Then Exit Sub

        ' The note is built in memory in RTF with a 12-point serif base font, and the same writer
        ' is handed to every section.
        Dim WriterRtf As New StringWriter
        Dim ReportRtf As New To_Rtf.RtfAnsiTextWriter(WriterRtf,
            New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))

        ' Warnings are cleared so that the count tested below counts only this run.
        Aff.msg_Avertiss.Clear()
        Entete_Poutre(ok_to_continue, ReportRtf)
        ' As for the purlin, a header failure ends here with no note.
        If Not ok_to_continue Then Exit Sub

        Poutre_flexion(ok_to_continue, ReportRtf)
        If Not ok_to_continue Then
            MessageBox.Show("Le calcul n'a pu être mené à bout!" & Environment.NewLine &
                            "Voir détail dans la note de calcul.",
                                    "Calculette Métal - module Poutre : note de calcul",
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Without warnings a plain message is shown; otherwise the user is pointed to the
            ' note.
            If Aff.msg_Avertiss.Count = 0 Then : MessageBox.Show("Calcul terminé !", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Calcul terminé !" & Environment.NewLine & "Attention: voir les avertissements.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' The name is built from the current date and time through Mise_en_Forme_date, so each run
        ' gets its own note.
        strFichRtf = "Ndc_Poutre_" & Mise_en_Forme_date(CStr(Date.Now)) & ".rtf"
        ' Reached even when Poutre_flexion failed, so the failure details written into the note
        ' can still be read.
        Ecrire_Et_Ouvrir_Note(strFichRtf, ReportRtf, WriterRtf, Me.Text)
    End Sub

    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        Call Affichage_Notice()
    End Sub

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub
End Class
