Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Outils communs des tests : un dossier de travail neuf, le menu chargé comme au démarrage, les
''' clics sur les boutons et la fermeture des boîtes de message, dont le texte est gardé.
''' </summary>
Public Module Outils
    ''' <summary>Textes des boîtes de message fermées depuis le dernier Dossier().</summary>
    Public Messages As New List(Of String)
    ''' <summary>Réponse donnée aux boîtes Oui/Non.</summary>
    Public Reponse As DialogResult = DialogResult.Yes
    ''' <summary>Chemin donné aux boîtes Ouvrir/Enregistrer, validé aussitôt.</summary>
    Public Fichier As String
    Private WithEvents Minuterie As Timer

    ''' <summary>Dossier de travail vide avec Aide.zip et Matiere.zip, devenu le répertoire courant.</summary>
    Public Function Dossier() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "cm_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        For Each z As String In {"Aide.zip", "Matiere.zip"}
            File.Copy(Path.Combine(bin, z), Path.Combine(d, z))
        Next
        Directory.SetCurrentDirectory(d)
        Messages.Clear()
        Reponse = DialogResult.Yes
        Fichier = Nothing
        Return d
    End Function

    ''' <summary>Le menu ouvert comme au démarrage : son Load prépare dossiers, configuration et tables.</summary>
    Public Function Menu() As frmMenu
        If Minuterie Is Nothing Then
            Minuterie = New Timer With {.Interval = 50}
            Minuterie.Start()
        End If
        Dim m As New frmMenu
        m.Show()
        Application.DoEvents()
        Return m
    End Function

    ''' <summary>Un clic sur un contrôle, même caché ou sur un onglet non affiché.</summary>
    Public Sub Clic(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Clique le bouton puis rend la dernière fenêtre ouverte de type T.</summary>
    Public Function Ouvrir(Of T As Form)(bouton As Control) As T
        Clic(bouton)
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Sub Minuterie_Tick(sender As Object, e As EventArgs) Handles Minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim champ As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(champ Is Nothing, f.Text, CStr(champ.GetValue(f))))
                f.DialogResult = Reponse
            ElseIf f.GetType().Name = "DialogForm" AndAlso Fichier IsNot Nothing Then
                ' Boîte de fichier de Mono : nom saisi puis bouton Ouvrir/Enregistrer
                Dim dlg As Object = f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                    Select(Function(c) c.GetValue(f)).OfType(Of FileDialog)().FirstOrDefault()
                If dlg Is Nothing Then Continue For
                Dim drap As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                CType(GetType(FileDialog).GetField("fileNameComboBox", drap).GetValue(dlg), ComboBox).Text = Fichier
                GetType(FileDialog).GetMethod("OnClickOpenSaveButton", drap).Invoke(dlg, {Nothing, EventArgs.Empty})
            End If
        Next
    End Sub
End Module
