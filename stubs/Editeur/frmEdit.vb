' Stand-in for the outside editor library Editeur (no registry serves it), written from the program's callers in src/.
' The callers do "Dim f As New Editeur.frmEdit" then "f.Affichage_frmEdit(path)" and drop the instance,
' so Affichage_frmEdit shows the form itself (modeless).
Option Strict Off
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Editeur

    Public Class frmEdit
        Inherits Form

        Private ReadOnly rtbNote As New RichTextBox()
        Private ReadOnly pnlBoutons As New FlowLayoutPanel()
        Private ReadOnly btnEnregistrer As New Button()
        Private ReadOnly btnFermer As New Button()
        Private cheminFichier As String

        Public Sub New()
            Me.Text = "Note de calcul"
            Me.ClientSize = New Size(900, 650)
            Me.StartPosition = FormStartPosition.CenterScreen

            rtbNote.Dock = DockStyle.Fill
            rtbNote.ReadOnly = True
            rtbNote.BackColor = SystemColors.Window
            rtbNote.WordWrap = True

            pnlBoutons.Dock = DockStyle.Bottom
            pnlBoutons.FlowDirection = FlowDirection.RightToLeft
            pnlBoutons.Height = 40
            pnlBoutons.Padding = New Padding(4)

            btnFermer.Text = "Fermer"
            btnFermer.AutoSize = True
            AddHandler btnFermer.Click, Sub(s, e) Me.Close()

            btnEnregistrer.Text = "Enregistrer sous..."
            btnEnregistrer.AutoSize = True
            AddHandler btnEnregistrer.Click, AddressOf Enregistrer_Sous

            pnlBoutons.Controls.Add(btnFermer)
            pnlBoutons.Controls.Add(btnEnregistrer)
            Me.Controls.Add(pnlBoutons)
            Me.Controls.Add(rtbNote)
            rtbNote.BringToFront()       ' the Fill control is laid out last
            Me.CancelButton = btnFermer
        End Sub

        ''' <summary>Shows the RTF note at <paramref name="cheminNote"/> in this window (modeless).</summary>
        Public Sub Affichage_frmEdit(ByVal cheminNote As String)
            If String.IsNullOrEmpty(cheminNote) OrElse Directory.Exists(cheminNote) OrElse Not File.Exists(cheminNote) Then
                MessageBox.Show("La note de calcul est introuvable :" & vbCrLf & If(cheminNote, "") & vbCrLf &
                                "Lancez d'abord le calcul.", "Note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            cheminFichier = cheminNote
            Me.Text = "Note de calcul – " & NomFichier(cheminNote)
            Me.Show()                    ' the RichTextBox must have its handle before .Rtf is set (Mono)
            Try
                If Type.GetType("Mono.Runtime") IsNot Nothing Then
                    ' Mono's RichTextBox ignores \cell: for display only, cells are separated by tabs.
                    Dim texte As String = File.ReadAllText(cheminNote)
                    rtbNote.Rtf = Regex.Replace(texte, "(?<=(?:^|[^\\])(?:\\\\)*)\\cell(?![a-zA-Z])", "\tab")
                Else
                    rtbNote.LoadFile(cheminNote, RichTextBoxStreamType.RichText)
                End If
            Catch ex As Exception
                rtbNote.Text = "La note de calcul ne peut pas être affichée : " & ex.Message
            End Try
            rtbNote.SelectionStart = 0
            rtbNote.ScrollToCaret()
        End Sub

        Private Sub Enregistrer_Sous(sender As Object, e As EventArgs)
            If String.IsNullOrEmpty(cheminFichier) OrElse Not File.Exists(cheminFichier) Then Return
            Using dlg As New SaveFileDialog()
                dlg.Title = "Enregistrer la note de calcul sous"
                dlg.Filter = "Fichiers RTF (*.rtf)|*.rtf|Tous les fichiers (*.*)|*.*"
                dlg.DefaultExt = "rtf"
                dlg.FileName = NomFichier(cheminFichier)
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Try
                    ' The file is copied as written (RichTextBox.SaveFile would regenerate it without tables).
                    If Not String.Equals(Path.GetFullPath(dlg.FileName), Path.GetFullPath(cheminFichier), StringComparison.OrdinalIgnoreCase) Then
                        File.Copy(cheminFichier, dlg.FileName, True)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Enregistrement impossible : " & ex.Message, "Note de calcul",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub

        ' The program builds paths with "\" even on Linux: take what follows the last "\" or "/".
        Private Shared Function NomFichier(chemin As String) As String
            Dim i As Integer = Math.Max(chemin.LastIndexOf("\"c), chemin.LastIndexOf("/"c))
            Return If(i >= 0, chemin.Substring(i + 1), chemin)
        End Function

    End Class

End Namespace
