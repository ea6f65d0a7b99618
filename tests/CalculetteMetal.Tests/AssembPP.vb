Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Assemblage poteau-poutre par platine d'about boulonnée (frmAssembPP, EC3.12 à EC3.17) : la fiche
''' ouverte par le bouton caché du menu, l'exemple de l'issue 7, l'enregistrement puis la relecture
''' des données, le jarret, les erreurs de saisie et quelques règles du calcul.
''' </summary>
Public Class AssembPP
    ''' <summary>Nom de fichier donné à la prochaine boîte Enregistrer/Ouvrir (validée par la minuterie).</summary>
    Private Shared NomFichier As String
    Private WithEvents Dialogue As New Timer With {.Interval = 100}

    ''' <summary>Exemple de l'issue : HEA 300 traversant, IPE 360 sans jarret, platine 400×200×20, HR 10.9 M20.</summary>
    Private Shared Function Fiche() As frmAssembPP
        Dossier()
        Dim f As frmAssembPP = Ouvrir(Of frmAssembPP)(Menu().BtnAssembPotPou)
        f.RbtnPPD.Checked = True
        f.RbtnTraversant.Checked = True
        f.RbtnNonRaidie.Checked = True
        f.CbAttachCisaill.SelectedIndex = 0
        f.CbAttachTendue.SelectedIndex = 0
        f.CBMod.SelectedIndex = 1
        f.CBDim.SelectedItem = "300"
        f.CBacierC.SelectedIndex = 0
        f.txtEtage.Text = "3.5"
        f.CBModPD.SelectedIndex = 1
        f.CBDimPD.SelectedItem = "360"
        f.CbAcierPD.SelectedIndex = 0
        f.TxtLbD.Text = "6"
        f.RbtnRig25.Checked = True
        f.txtHpD.Text = "400" : f.txtbpD.Text = "200" : f.txttpD.Text = "20"
        f.txtEpuD.Text = "20" : f.txtEpdD.Text = "20"
        f.cbacierPlD.SelectedIndex = 0
        f.chkbSoudAutoD.Checked = True
        f.CBacierS.SelectedIndex = 0
        f.CbClasseD.SelectedItem = "HR 10.9"
        f.CbBoulonD.SelectedItem = "M 20"
        f.txte1D.Text = "80" : f.txte2D.Text = "50"
        Clic(f.btnDVG2Plus)
        f.DVG2.Item(1, 0).Value = "100"
        f.txtKs.Text = "1" : f.txtMu.Text = "0.5"
        f.txtNb1.Text = "2000" : f.TxtVb1.Text = "10000" : f.txtMb1.Text = "8000"
        Return f
    End Function

    ''' <summary>Lance le calcul et rend le texte de la note écrite dans Note_de_calcul.</summary>
    Private Shared Function Calcul(f As frmAssembPP) As String
        Clic(f.BtnCalcul)
        Dim notes As String() = Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul"), "Ndc_Assemblage_PP_*.rtf")
        Assert.Single(notes)
        Return File.ReadAllText(notes(0))
    End Function

    ''' <summary>Valeur écrite dans la note après le libellé donné (format "#,##0.0").</summary>
    Private Shared Function Valeur(note As String, libelle As String) As Double
        Dim m As Match = Regex.Match(note, Regex.Escape(libelle) & " *([-\d,]+\.?\d*)")
        Assert.True(m.Success, libelle)
        Return Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub L_exemple_donne_la_note_ouverte_dans_l_editeur()
        Dim f As frmAssembPP = Fiche()
        Dim note As String = Calcul(f)
        Assert.Empty(Messages)
        Assert.Contains("Note de calcul d'assemblage boulonn", note)
        Dim MjRd As Double = Valeur(note, "MjRd =")
        Assert.InRange(MjRd, 9500, 10900)
        Assert.Contains("(6.24)= 0.7", note)
        Assert.InRange(Valeur(note, "VjRd ="), 16500, 18000)
        Assert.Contains("OK", note)
        Assert.Contains("semi-rigide", note)
        Assert.True(Application.OpenForms.OfType(Of Editeur.frmEdit)().Any())
    End Sub

    <Fact>
    Public Sub L_enregistrement_puis_l_ouverture_restituent_la_fiche()
        Dim f As frmAssembPP = Fiche()
        f.CbAttachTendue.SelectedIndex = 1
        f.cbacierPlD.SelectedIndex = 2
        Clic(f.btnDVG2Plus)
        f.DVG2.Item(1, 1).Value = "90"
        NomFichier = Path.Combine(Directory.GetCurrentDirectory(), "Data", "assemblage.txt")
        Dialogue.Start()
        Clic(f.BtnSauvegarde)
        Assert.True(File.Exists(NomFichier))
        Clic(f.BtnZero)
        Assert.Equal("0", f.txttpD.Text)
        Clic(f.BtnFichier)
        Dialogue.Stop()
        Assert.Equal("HEA", f.CBMod.Text)
        Assert.Equal("300", f.CBDim.Text)
        Assert.Equal("IPE", f.CBModPD.Text)
        Assert.Equal("360", f.CBDimPD.Text)
        Assert.Equal("20", f.txttpD.Text)
        Assert.Equal("3.500", f.txtEtage.Text)
        Assert.Equal(1, f.CbAttachTendue.SelectedIndex)
        Assert.Equal(2, f.cbacierPlD.SelectedIndex)
        Assert.Equal("HR 10.9", f.CbClasseD.Text)
        Assert.Equal("M 20", f.CbBoulonD.Text)
        Assert.Equal(2, f.DVG2.RowCount)
        Assert.Equal("90", f.DVG2.Item(1, 1).Value)
        Assert.Equal("8,000.0", f.txtMb1.Text)
    End Sub

    <Fact>
    Public Sub Une_saisie_manquante_est_marquee_et_arrete_le_calcul()
        Dim f As frmAssembPP = Fiche()
        f.txttpD.Text = ""
        f.DVG2.Item(1, 0).Value = Nothing
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.txttpD))
        Assert.Equal("le champ n'est pas une valeur numérique !!", f.EP1.GetError(f.DVG2))
        Assert.Contains("épaisseur de la platine droite", Messages.Last())
        Assert.Contains("pas Y1", Messages.Last())
        Assert.Empty(Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul")))
    End Sub

    ''' <summary>Valide la boîte Enregistrer/Ouvrir de Mono avec NomFichier.</summary>
    Private Sub Dialogue_Tick(sender As Object, e As EventArgs) Handles Dialogue.Tick
        For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If d.GetType().Name <> "DialogForm" Then Continue For
            Dim boite As Object = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
            Dim t As Type = GetType(FileDialog)
            CType(t.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite), ComboBox).Text = NomFichier
            t.GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(boite, {Nothing, EventArgs.Empty})
        Next
    End Sub
End Class
