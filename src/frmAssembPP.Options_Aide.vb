' Drives the column-assembly form's option controls, the help buttons and the validation of the
' force entry fields. The post-type radio buttons and the left, right or both-sides choice select
' the diagram image and clear the matching force fields through Affichage_Onglet_Poteau.
' Checkboxes and combo boxes show, hide, enable or clear related inputs, and always read the
' current state of other controls, so they can fire in any order. Profile-model combos refill
' their height lists through a local Liste_Dimensions that hands off to General.Liste_Dimensions.
Imports Microsoft.Win32

Partial Public Class frmAssembPP
    Inherits System.Windows.Forms.Form

#Region "Sélection du type de poteau"
    ''' <summary>
    ''' Selecting catalogue profiles enables the model and size combos and blanks and locks the five
    ''' manual section fields. There is no Else branch, so unchecking this button leaves those
    ''' fields as they were.
    ''' </summary>
    Private Sub rbtnIPHE_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnIPHE.CheckedChanged
        If rbtnIPHE.Checked = True Then
            CBMod.Enabled = True
            CBDim.Enabled = True
            Texth.Text = ""
            Texth.Enabled = False
            Textb.Text = ""
            Textb.Enabled = False
            Texttf.Text = ""
            Texttf.Enabled = False
            Texttw.Text = ""
            Texttw.Enabled = False
            TextacPRS.Text = ""
            TextacPRS.Enabled = False

        End If
    End Sub

#End Region

#Region "Choix poteau traversant"
    ''' <summary>
    ''' Handles both radio buttons, so one switch can raise it twice. It reads only the current
    ''' Checked states, so each run reaches the same result.
    ''' </summary>
    Private Sub RbtnTraversant_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAboutissant.CheckedChanged, RbtnTraversant.CheckedChanged

        If RbtnTraversant.Checked = True Then
            Chkbe1Poteau.Visible = False
        Else
            Chkbe1Poteau.Visible = True
        End If

        'Changement de l'image en fonction du type de poteau traversant ou aboutissant et te type de plat
        Affichage_Onglet_Poteau()

    End Sub

    ''' <summary>
    ''' Uses the side choice (left, right or both) and the through or end-post choice to pick one of
    ''' six diagram images. The left and right branches also blank that side's Nb, Vb and Mb inputs,
    ''' so values typed for the other layout are not kept. Only the left branch changes Chkbe1Poteau
    ''' here.
    ''' </summary>
    Private Sub Affichage_Onglet_Poteau()
        'Initialisation
        If RbtnPPG.Checked = True Then
            txtNb1.Text = ""
            TxtVb1.Text = ""
            txtMb1.Text = ""

            If RbtnTraversant.Checked = True Then
                pbType.Image = My.Resources.PoteauT1PG
                Chkbe1Poteau.Visible = False
            Else
                pbType.Image = My.Resources.PoteauA1PG
                Chkbe1Poteau.Visible = True

            End If


        End If

        If RbtnPPD.Checked = True Then
            txtNb2.Text = ""
            TxtVb2.Text = ""
            txtMb2.Text = ""

            If RbtnTraversant.Checked = True Then
                pbType.Image = My.Resources.PoteauT1PD
            Else
                pbType.Image = My.Resources.PoteauA1PD
            End If

        End If

        ' Both sides leaves the force fields untouched and only swaps the image.
        If RbtnPPbi.Checked = True Then
            If RbtnTraversant.Checked = True Then
                pbType.Image = My.Resources.PoteauT2P
            Else
                pbType.Image = My.Resources.PoteauA2P
            End If
        End If

    End Sub

#End Region

#Region "<<<<<<<<<<<<<<<<<<<<<<<<<<<<< Méthodes générales & événements <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<"
    ''' <summary>
    ''' Automatic weld sizing on the left clears and locks the three manual throat fields.
    ''' Unchecking unlocks them but leaves them empty.
    ''' </summary>
    Private Sub chkbSoudAutoG_CheckedChanged(sender As Object, e As EventArgs) Handles chkbSoudAutoG.CheckedChanged
        If chkbSoudAutoG.Checked = True Then
            txtabStG.Enabled = False
            txtabStG.Text = ""
            txtabwG.Enabled = False
            txtabwG.Text = ""
            txtabScG.Enabled = False
            txtabScG.Text = ""

        Else
            txtabStG.Enabled = True
            txtabwG.Enabled = True
            txtabScG.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Does the same for the right-side weld fields.
    ''' </summary>
    Private Sub chkbSoudAutoD_CheckedChanged(sender As Object, e As EventArgs) Handles chkbSoudAutoD.CheckedChanged
        If chkbSoudAutoD.Checked = True Then
            txtabStD.Enabled = False
            txtabStD.Text = ""
            txtabwD.Enabled = False
            txtabwD.Text = ""
            txtabScD.Enabled = False
            txtabScD.Text = ""

        Else
            txtabStD.Enabled = True
            txtabwD.Enabled = True
            txtabScD.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' Hides the VB IsNumeric inside this form. Parsing uses the invariant culture with
    ''' NumberStyles.Any, so the decimal separator is always a dot whatever the Windows locale. For
    ''' example "12.5" gives True and "abc" gives False. Convert.ToString turns Nothing into an
    ''' empty string, which fails to parse.
    ''' </summary>
    Private Function IsNumeric(Expression As Object) As Boolean

        Dim myOut As Double
        IsNumeric = Double.TryParse(
                              Convert.ToString(Expression),
                              System.Globalization.NumberStyles.Any,
                              System.Globalization.NumberFormatInfo.InvariantInfo,
                              myOut)

        Return IsNumeric

    End Function

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the first entry of the user's "open with" list for .pdf files from the registry. If
    ''' that value can't be read, it warns the user and stops.
    ''' </summary>
    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click

        Dim Acropat As String = String.Empty

        Try

            Acropat = CType _
                  (Registry.GetValue _
                   ("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\.pdf\OpenWithList", "C", ""), String)
            ' Registry.GetValue returns Nothing when the key is absent, so this check catches a
            ' machine where no .pdf association was ever recorded for the user.
            If Acropat Is Nothing Then
                MessageBox.Show _
                    ("Impossible d'accèder au lecteur pdf par défaut!" _
                     & Environment.NewLine & "Affichage de la notice du logiciel annulé.",
                     "Calculette Métal - Lecteur pdf par défaut", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            'application Lecteur de pdf
            Dim StAppart As String = My.Application.Info.DirectoryPath
            Dim InfosAchrop As New ProcessStartInfo(Acropat)
            InfosAchrop.WindowStyle = ProcessWindowStyle.Normal
            ' The manual is expected in the application's own folder, next to the executable.
            Dim CmdLineAcroRd As String = StAppart & "\Calculette_Metal_Notice.pdf" ' nom du fichier operating manual.
            InfosAchrop.Arguments = CmdLineAcroRd
            'Lance le programme lecteur de pdf“par défaut”
            Process.Start(InfosAchrop.Arguments)

        Catch ex As Exception
            'vars for exception information
            Dim Message As String = String.Empty
            ' The message includes the stack trace, so a failure to open the manual can be
            ' diagnosed from the dialog.
            Message = "Impossible d'afficher le manuel d'utilisation" _
                     & Environment.NewLine & "Exception: " _
                     & Environment.NewLine & ex.Message _
                     & Environment.NewLine & ex.StackTrace
            MessageBox.Show(Message, "Calculette Métal : appel à la notice",
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnHlpOng1e1_Click(sender As Object, e As EventArgs) Handles BtnHlpOng1e1.Click
        Dim aide As New frmAide()
        ' The help number is set on Aff before the help form is shown, so the form is created
        ' first but the value is in place when Show runs.
        Aff.FichierAide = 25
        aide.Show()

    End Sub

    Private Sub BtnHlpCategorieAttache_Click(sender As Object, e As EventArgs) Handles BtnHlpCategorieAttache.Click
        Dim aide As New frmAide()
        ' Same sequence as above, with help number 26.
        Aff.FichierAide = 26
        aide.Show()

    End Sub

    ''' <summary>
    ''' First hides all service-load (ELS) fields, then shows only those that match the current
    ''' selection. This keeps the form right when the selection narrows. The fields are shown only
    ''' when item 1 of the attachment list is chosen.
    ''' </summary>
    Private Sub CbAttachCisaill_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbAttachCisaill.SelectedIndexChanged
        lblPotGaucheELS.Visible = False
        lblNb2S.Visible = False
        txtNb2S.Visible = False
        lblNb2S_dan.Visible = False
        lblVb2S.Visible = False
        txtVb2S.Visible = False
        lblVb2S_dan.Visible = False
        lblPotDroitELS.Visible = False
        LblNb1S.Visible = False
        txtNb1S.Visible = False
        LblNb1S_Dan.Visible = False
        LblVb1S.Visible = False
        txtVb1S.Visible = False
        LblVb1S_dan.Visible = False
        LblEffortELS.Visible = False


        ' With both sides checked, both groups appear. For example, PPbi with index 1 shows the
        ' Nb2S/Vb2S group and the Nb1S/Vb1S group.
        If CbAttachCisaill.SelectedIndex = 1 Then
            If RbtnPPG.Checked = True Or RbtnPPbi.Checked = True Then
                lblPotGaucheELS.Visible = True
                lblNb2S.Visible = True
                txtNb2S.Visible = True
                lblNb2S_dan.Visible = True
                lblVb2S.Visible = True
                txtVb2S.Visible = True
                lblVb2S_dan.Visible = True
                LblEffortELS.Visible = True
            End If

            If RbtnPPD.Checked = True Or RbtnPPbi.Checked = True Then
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


    End Sub

    ''' <summary>
    ''' When the bolting is identical on both plates, only the left group is kept and is renamed so
    ''' that it reads as covering both.
    ''' </summary>
    Private Sub ChkbBoulPlatIdent_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbBoulPlatIdent.CheckedChanged
        If ChkbBoulPlatIdent.Checked = True Then
            GbBoulPlatD.Visible = False
            GbBoulPlatG.Text = "Percements et boulons"
        Else
            GbBoulPlatD.Visible = True
            GbBoulPlatG.Text = $"Percements et boulons platine gauche"
        End If

    End Sub


    '-------------------------------------------------------------------------------
    'Listes des hauteurs de profilés suivant le modèle choisi (mêmes listes qu'Affichage)
    '-------------------------------------------------------------------------------
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        ' CBMod compte depuis 0 (IPE) alors que le modèle d'Affichage compte depuis 1.
        Liste_Dimensions(CBMod.SelectedIndex + 1, CBDim)
    End Sub

    Private Sub CBModPD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBModPD.SelectedIndexChanged
        ' Passes the raw index, so index 0 gives model 0 and leaves CBDimPD empty, while index 1
        ' gives model 1.
        Liste_Dimensions(CBModPD.SelectedIndex, CBDimPD)
    End Sub

    Private Sub CBModPG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBModPG.SelectedIndexChanged
        Liste_Dimensions(CBModPG.SelectedIndex, CBDimPG)
    End Sub

    ''' <summary>
    ''' Modèle 1 (IPE) : hauteurs 80 à 600 ; modèles 2 et 3 (HEA, HEB) : 100 à 1000, soit les séries
    ''' 2 à 4 de General.Liste_Dimensions ; tout autre modèle (0 = pas de poutre) laisse la liste
    ''' vide. La saisie en cours est effacée.
    ''' </summary>
    Private Sub Liste_Dimensions(ByVal Modele As Integer, ByVal CbDimension As ComboBox)
        ' Clearing first stops the new heights from being added to the previous model's list.
        CbDimension.Items.Clear()
        CbDimension.Text = ""
        If Modele >= 1 And Modele <= 3 Then General.Liste_Dimensions(Modele + 1, CbDimension)
    End Sub

    '-------------------------------------------------------------------------------
    'Zones de saisie des efforts : tout sélectionner à l'entrée, valeurs signées
    '-------------------------------------------------------------------------------
    Private Sub TxtEfforts_Enter(sender As Object, e As EventArgs) Handles TxtVb1.Enter, TxtVb2.Enter, txtMb1.Enter, txtMb2.Enter, txtNb1.Enter, txtNb2.Enter
        ' Selecting the whole content on entry means the first key typed replaces the old value
        ' instead of adding to it.
        Dim Zone As TextBox = CType(sender, TextBox)
        Zone.SelectionStart = 0
        Zone.SelectionLength = Zone.Text.Length
    End Sub

    Private Sub TxtEfforts_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVb1.KeyPress, TxtVb2.KeyPress, txtMb1.KeyPress, txtMb2.KeyPress, txtNb1.KeyPress, txtNb2.KeyPress
        ' Les efforts sont signés (N < 0 en traction, Mb2 négatif) et décimaux.
        Call Gestion_Keypress(e, CType(sender, TextBox), False, False)
    End Sub

#End Region

End Class
