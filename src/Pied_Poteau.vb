''' <summary>
''' Ce que les fenêtres des pieds de poteau articulé (frmPiedArti) et encastré (frmPiedEnc)
''' partagent : les tables des tiges d'ancrage et le fichier de sauvegarde, une ligne d'en-tête
''' puis des lignes de nombres séparés par des espaces, que chaque fenêtre écrit et réaffiche à
''' sa façon ; et, pour leurs deux calculs, la fin des itérations sur la résistance d'appui.
''' </summary>
Module Pied_Poteau
    ' Aires résistantes des tiges M12 à M30 (m²), leurs diamètres (mm) et classes de tiges, dans
    ' l'ordre des listes CbModelBoulon et CbNuance.
    Public ReadOnly Aires_Tiges() As Double = {0.0000843, 0.000115, 0.000157, 0.000192, 0.000245, 0.000303, 0.000353, 0.000459, 0.000561}
    Public ReadOnly Diametres_Tiges() As Integer = {12, 14, 16, 18, 20, 22, 24, 27, 30}
    Public ReadOnly Classes_Tiges() As Double = {4.6, 4.8, 5.6, 5.8, 6.8, 8.8, 10.9}

    ' Valeur d'une zone de saisie, 0 si elle est vide
    Public Function Valeur_Zone(Zone As Control) As Double
        If Zone.Text = "" Then Return 0
        Return CDbl(Zone.Text)
    End Function

    ' Zones d'un choix automatique ou d'une autre option : vidées puis verrouillées quand Vider,
    ' rendues saisissables sinon
    Public Sub Verrouiller_Zones(Vider As Boolean, ParamArray Zones() As Control)
        For Each Zone As Control In Zones
            If Vider Then Zone.Text = ""
            Zone.Enabled = Not Vider
        Next
    End Sub

    ''' <summary>
    ''' Fin des itérations sur la résistance d'appui fjd (EN 1993-1-8 §6.2.5) : deux valeurs
    ''' successives à 1 % près, ou 50 passes quand elles oscillent sans converger ; fj garde alors
    ''' la plus faible des deux dernières (côté sécurité).
    ''' </summary>
    Public Function Fin_Iteration_fjd(fj_Suivant As Double, ByRef fj As Double) As Boolean
        Static Passes As Integer
        Passes += 1
        If fj_Suivant / fj < 1.01 And fj_Suivant / fj > 0.99 Then
            Passes = 0
        ElseIf Passes >= 50 Then
            Passes = 0 : fj = Math.Min(fj_Suivant, fj)
        Else
            Return False
        End If
        Return True
    End Function

    ' Choix des fichiers textes du dossier des données
    Private Sub Preparer_Fenetre(Fenetre As FileDialog, Titre As String)
        Fenetre.Title = Titre
        Fenetre.InitialDirectory = Aff.msgData
        Fenetre.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
        Fenetre.FilterIndex = 1
        Fenetre.RestoreDirectory = True
    End Sub

    ''' <summary>
    ''' Boîte Enregistrer ; le nom choisi est passé à Ecriture, l'écriture du fichier de la fenêtre.
    ''' </summary>
    Public Sub Enregistrer_Projet(Ecriture As Action(Of String))
        Dim SauveguardeFenetre As New SaveFileDialog()
        Try
            Preparer_Fenetre(SauveguardeFenetre, "Enregistrer le projet sous ...")
            SauveguardeFenetre.ShowDialog()
            If SauveguardeFenetre.FileName <> "" Then
                Ecriture(SauveguardeFenetre.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être écrit." + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message, "Module Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Boîte Ouvrir de la fenêtre (Fenetre garde le dernier nom choisi) ; le fichier relu entier
    ''' est passé à Affichage. NbValeurs(k) est le nombre de valeurs de la ligne k (1..) après
    ''' l'en-tête ; Calcul ("articulé", "encastré") complète le titre des messages.
    ''' </summary>
    Public Sub Ouvrir_Projet(Fenetre As OpenFileDialog, NbValeurs() As Integer, Calcul As String, Affichage As Action(Of Double()()))
        Dim verif As Boolean = True
        Dim Lignes(NbValeurs.Length - 1)() As Double
        Try
            Preparer_Fenetre(Fenetre, "Ouvrir le projet")
            If Fenetre.ShowDialog() <> DialogResult.OK Then Exit Sub
            If Fenetre.FileName <> "" Then
                Lecture_Lignes(Fenetre.FileName, NbValeurs, Calcul, Lignes, verif)
                If verif = False Then
                    Exit Sub
                End If
                Affichage(Lignes)
            End If
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message, "Module d'appel au module de lecture", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ' Relit les lignes écrites par l'Ecriture_fichier de la fenêtre : Lignes(k)(i) est la valeur i (1..) de la ligne k
    Private Sub Lecture_Lignes(filename As String, NbValeurs() As Integer, Calcul As String, ByRef Lignes()() As Double, ByRef Verif As Boolean)
        Dim sr As StreamReader = Nothing
        Dim s As String
        Dim word(0 To 20) As String
        Verif = True
        Try
            sr = File.OpenText(filename)
            s = sr.ReadLine()
            For k As Integer = 1 To NbValeurs.Length - 1
                s = sr.ReadLine()
                Lecture_Gen(s, word, Verif, NbValeurs(k), True)
                If Verif = False Then
                    MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Pied de poteau " + Calcul + " : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ReDim Lignes(k)(NbValeurs(k))
                For i As Integer = 1 To NbValeurs(k)
                    Lignes(k)(i) = CDbl(word(i))
                Next
            Next
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message, "Module d'appel au module lecture_chaine", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Verif = False
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try
    End Sub
End Module
