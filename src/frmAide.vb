' Shows one help page in an embedded browser. On load, the form takes its size from General.Aff,
' maps the numeric General.Aff.FichierAide code to an .mht file name in the Aide folder under the
' current working directory, and navigates WebBrowser1 to it. If that file is absent, it shows a
' message and closes.
Imports System.Windows.Forms.MessageBox
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon


Public Class frmAide


    Private Sub frmAide_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Size comes from the shared General.Aff settings and is applied before the browser starts
        ' loading.
        Me.Width = General.Aff.Aide_Largeur
        Me.Height = General.Aff.Aide_Hauteur

        setupBrowser()
    End Sub

    Private Sub setupBrowser()
        WebBrowser1.AllowWebBrowserDrop = False

        ' Fallback for any code outside 1 to 26; for example, 0 or 27 keeps NoAide.mht.
        Dim nom As String = "NoAide.mht"

        Select Case General.Aff.FichierAide
            Case 1 : nom = "CoefDynPhi1.mht"
            Case 2 : nom = "CoefDynPhi4.mht"
            Case 3 : nom = "HC.mht"
            Case 4 : nom = "emin.mht"
            Case 5 : nom = "CoefDynPhi5.mht"
            Case 6 : nom = "alpha_crabe.mht"
            Case 7 : nom = "Fixation_Rail.mht"
            Case 8 : nom = "Fatigue.mht"
            Case 9 : nom = "Lambda_crabe.mht"
            Case 10 : nom = "Panne_Vent.mht"
            Case 11 : nom = "Panne_Couverture.mht"
            Case 12 : nom = "Panne_FauxPlafont.mht"
            Case 13 : nom = "Panne_G_Autre.mht"
            Case 14 : nom = "Toiture.mht"
            Case 15 : nom = "Lierne.mht"
            Case 16 : nom = "Panne_Devers_Ailehaute.mht"
            Case 17 : nom = "Panne_Devers_Ailebasse.mht"
            Case 18 : nom = "Ptre_G.mht"
            Case 19 : nom = "Ptre_Q.mht"
            Case 20 : nom = "Ptre_Neige.mht"
            Case 21 : nom = "Ptre_Fleche.mht"
            Case 22 : nom = "Panne_Qautre.mht"
            Case 23 : nom = "Panne_QautreChargeVar.mht"
            Case 24 : nom = "Ptre_Deversement.mht"
            Case 25 : nom = "Assemb_Pot_Poutre_e1.mht"
            Case 26 : nom = "Assemb_Pot_Poutre_AttacheCategorie.mht"

        End Select

        ' The path is based on the current working directory, so code 3 with current directory
        ' C:\App resolves to C:\App\Aide\HC.mht.
        Dim fi As New IO.FileInfo(System.IO.Directory.GetCurrentDirectory().ToString() & "\Aide\" & nom)

        DisplayHTMLDoc(fi.FullName)


    End Sub
    Private Sub DisplayHTMLDoc(ByVal path As String)


        If path <> String.Empty Then
            Try
                If IO.File.Exists(path) Then
                    ' An absolute local path becomes a file URI, which the browser control then
                    ' loads.
                    WebBrowser1.Url = New Uri(path)

                Else
                    MessageBox.Show("Désolé, fichier d'aide introuvable à l'adresse suivante: " & path & ".", "Fichier d'aide", OK, Asterisk)
                    ' Closing here, during Load, dismisses the form before it is shown with an
                    ' empty page.
                    Me.Close()
                End If
            Catch ex As ApplicationException
                MessageBox.Show("L'erreur suivante s'est produite lors de l'accès au fichier d'aide: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Fichier d'aide", OK, Asterisk)
            End Try
        End If
    End Sub

End Class
