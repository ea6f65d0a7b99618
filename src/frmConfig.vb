Public Class frmConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Edits what cfg_Calculette_Metal.ini holds (Ecriture_fichier_Cfg_ini / Lecture_fichier_Ini):
    ''' author, site, steel E G γm0 γm1 γm2, γG γQ, the two folders and the crane factors.
    ''' </summary>
    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Affichage()
    End Sub

    ''' <summary>
    ''' Fills the controls from Aff and Steel. Folder 1 is the default one under the working
    ''' directory, 2 a folder the user picks.
    ''' </summary>
    Private Sub Affichage()
        With Aff
            TxtRedacteur.Text = .Redacteur
            TxtChantier.Text = .Chantier
            TxtResult.Text = .msgResult
            TxtData.Text = .msgData
            RbtnResultDefaut.Checked = (.i_result = 1)
            RbtnResultAutre.Checked = (.i_result = 2)
            RbtnDataDefaut.Checked = (.i_data = 1)
            RbtnDataAutre.Checked = (.i_data = 2)
            TxtGG.Text = .ɣG.ToString()
            TxtGQ.Text = .ɣQ.ToString()
            TxtGmf.Text = .ɣmf.ToString()
            TxtGFf.Text = .ɣFf.ToString()
            TxtGGpr.Text = .ɣGpr.ToString()
            TxtGQpr.Text = .ɣQpr.ToString()
            TxtPsi1Qpr.Text = .ψ1Qpr.ToString()
        End With
        With Steel
            TxtEy.Text = .Ey.ToString()
            TxtG.Text = .G.ToString()
            TxtGm0.Text = .ɣm0.ToString()
            TxtGm1.Text = .ɣm1.ToString()
            TxtGm2.Text = .ɣm2.ToString()
        End With
    End Sub

    Private Sub RbtnResult_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnResultDefaut.CheckedChanged, RbtnResultAutre.CheckedChanged
        BtnResult.Enabled = RbtnResultAutre.Checked
        If RbtnResultDefaut.Checked Then TxtResult.Text = Directory.GetCurrentDirectory().ToString + "\Note_de_calcul"
    End Sub

    Private Sub RbtnData_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnDataDefaut.CheckedChanged, RbtnDataAutre.CheckedChanged
        BtnData.Enabled = RbtnDataAutre.Checked
        If RbtnDataDefaut.Checked Then TxtData.Text = Directory.GetCurrentDirectory().ToString + "\Data"
    End Sub

    Private Sub BtnResult_Click(sender As Object, e As EventArgs) Handles BtnResult.Click
        FolderBrowserDialog1.SelectedPath = TxtResult.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxtResult.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub BtnData_Click(sender As Object, e As EventArgs) Handles BtnData.Click
        FolderBrowserDialog1.SelectedPath = TxtData.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxtData.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    ''' <summary>
    ''' An empty or non-numeric box is refused by gestionderreur; the values then go through the
    ''' classes' own setters, which refuse negatives, empty or numeric names and missing folders.
    ''' On a refusal the window stays open and the file is not written; values assigned before
    ''' the refused one are already in Aff / Steel, as in the other windows' Lecture.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim Verif As Boolean = True
        Dim Message As String = String.Empty

        Dim Champs() As TextBox = {TxtEy, TxtG, TxtGm0, TxtGm1, TxtGm2, TxtGG, TxtGQ, TxtGmf, TxtGFf, TxtGGpr, TxtGQpr, TxtPsi1Qpr}
        Dim Noms() As String = {"E", "G", "ɣm0", "ɣm1", "ɣm2", "ɣG", "ɣQ", "ɣmf", "ɣFf", "ɣGpr", "ɣQpr", "ψ1Qpr"}
        For i As Integer = 0 To Champs.Length - 1
            If Not gestionderreur(EP1, Champs(i), False, False, True) Then
                Message = Message + "Défaut de lecture : " + Noms(i) + " - " + EP1.GetError(Champs(i)) + Environment.NewLine
                Verif = False
            End If
        Next
        If Verif = False Then
            MessageBox.Show(Message, "Calculette Métal - Formulaire Configuration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            With Aff
                ' Lecture_fichier_Ini reads the author and the site back as one word each.
                .Redacteur = TxtRedacteur.Text.Trim().Replace(" ", "_")
                .Chantier = TxtChantier.Text.Trim().Replace(" ", "_")
                .i_result = If(RbtnResultAutre.Checked, 2, 1)
                .msgResult = TxtResult.Text
                .i_data = If(RbtnDataAutre.Checked, 2, 1)
                .msgData = TxtData.Text
                .ɣG = CDbl(TxtGG.Text)
                .ɣQ = CDbl(TxtGQ.Text)
                .ɣmf = CDbl(TxtGmf.Text)
                .ɣFf = CDbl(TxtGFf.Text)
                .ɣGpr = CDbl(TxtGGpr.Text)
                .ɣQpr = CDbl(TxtGQpr.Text)
                .ψ1Qpr = CDbl(TxtPsi1Qpr.Text)
            End With
            With Steel
                .Ey = CInt(TxtEy.Text)
                .G = CInt(TxtG.Text)
                .ɣm0 = CDbl(TxtGm0.Text)
                .ɣm1 = CDbl(TxtGm1.Text)
                .ɣm2 = CDbl(TxtGm2.Text)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calculette Métal - Formulaire Configuration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        Ecriture_fichier_Cfg_ini(Directory.GetCurrentDirectory().ToString + "\cfg_Calculette_Metal.ini", Verif)
        Me.Close()
    End Sub

    Private Sub BtnDefaut_Click(sender As Object, e As EventArgs) Handles BtnDefaut.Click
        Initialisation()
        Affichage()
    End Sub

    Private Sub BtnAnnul_Click(sender As Object, e As EventArgs) Handles BtnAnnul.Click
        Me.Close()
    End Sub
End Class
