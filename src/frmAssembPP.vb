' Sets up a form for entering data about an assembly. On load it configures two identical
' two-column grids of named steps and distances. It then gets default values from Initialisation
' through a long list of local variables passed ByRef, passes the same variables to Affichage, and
' hides the column force inputs and the ELS limiting-force label. Initialisation runs first, so
' Affichage receives its defaults instead of the zeros and False these locals start with. Plus and
' minus buttons for each grid append a labelled row or remove the last one.
#Region "Windows - Options"
Option Explicit On
Option Infer Off
Option Strict On
#End Region

#Region "Imports"
#End Region

Partial Public Class frmAssembPP
    Inherits System.Windows.Forms.Form

#Region "Controles"
#End Region

#Region "Evenements"
    Private Sub frmAssembPP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

#Region "Variables"
        ' These locals exist only for the duration of Load, and their values leave the method only
        ' through the two ByRef calls below.
        Dim Raide, Traversant, Soudure_AutoG, Soudure_AutoD As Boolean
        Dim Assemblage, Cat_Cisaill, Cat_Tract, Mod_Prof, type_prof, fyC, Mod_Prof_PG, type_prof_PG, fyPG, Mod_Prof_PD, type_prof_PD, fyPD, kb, fyPlG, fyPlD, fyS, nbRG, nbRD As Integer
        Dim thu, thd, Ar, lc, LbG, LbD, LjarG, LjarD, αG, αD As Double
        Dim hpG, bpG, tpG, epuG, epdG, abstG, abwG, abscG As Double
        Dim hpD, bpD, tpD, epuD, epdD, abstD, abwD, abscD As Double
        Dim Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S As Double
        Dim classeG, DiamG, e1G, e2G, classeD, DiamD, e1D, e2D, Ks, µ As Double
        ' YG and YD start as two-element arrays (indices 0 and 1), but Initialisation sets both to
        ' Nothing through ByRef, so Affichage receives Nothing for them.
        Dim YG(1) As Double
        Dim YD(1) As Double
#End Region

#Region "Paramètre de base"
        ' Only cell (0,0) gets a label here, and the first-column ReadOnly flag is set only on
        ' rows added later by btnDVG1Plus, not on these initial rows.
        With DVG1
            'Dimension et position dans la fiche'
            .Location = New System.Drawing.Point(12, 136)
            ' The two column widths add up to 110 of the 130-pixel grid width.
            .Size = New System.Drawing.Size(130, 150)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnCount = 2
            .RowCount = 2
            .RowHeadersVisible = False
            'Style des Headers de DataGridView'
            With .ColumnHeadersDefaultCellStyle
                .Alignment = DataGridViewContentAlignment.MiddleCenter
                .Font = New Font(DVG1.Font, FontStyle.Bold)
            End With
            'Dimension des colonnes'
            .Columns(0).Width = 30
            .Columns(0).Name = "C1" : .Columns(0).HeaderText = "Pas"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Bold)
            .Columns(1).Name = "C2" : .Columns(1).HeaderText = "Distance (mm)"
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The custom format "#" shows numeric values with no decimal places, so 12.6 appears
            ' as 13, and a value of 0 appears as an empty string.
            .Columns(1).DefaultCellStyle.Format = "#" : .Columns(1).Width = 80
            'Valeur par défaut des lignes'
            .Item(0, 0).Value = "Y1"
            'Possibilité d'ajouter des lignes'
            .AllowUserToAddRows = False
            'Possibilité de supprimer des lignes'
            .AllowUserToDeleteRows = False
            'Possibilité de redimensionner une colonne'
            .AllowUserToResizeColumns = False
            'Possibilité de redimensionner les lignes'
            .AllowUserToResizeRows = False
            'Possibilité de déplacer des colonnes'
            .AllowUserToOrderColumns = False
        End With
        ' Same layout as DVG1 and placed at the same point, so both grids occupy the same area of
        ' the form.
        With DVG2
            'Dimension et position dans la fiche'
            .Location = New System.Drawing.Point(12, 136)
            .Size = New System.Drawing.Size(130, 150)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnCount = 2
            .RowCount = 2
            .RowHeadersVisible = False
            'Style des Headers de DataGridView'
            With .ColumnHeadersDefaultCellStyle
                .Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The header font is built from DVG1.Font, not from DVG2's own font.
                .Font = New Font(DVG1.Font, FontStyle.Bold)
            End With
            'Dimension des colonnes'
            .Columns(0).Width = 30
            .Columns(0).Name = "C1" : .Columns(0).HeaderText = "Pas"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Bold)
            .Columns(1).Name = "C2" : .Columns(1).HeaderText = "Distance (mm)"
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Format = "#" : .Columns(1).Width = 80
            'Valeur par défaut des lignes'
            .Item(0, 0).Value = "Y1"
            'Possibilité d'ajouter des lignes'
            .AllowUserToAddRows = False
            'Possibilité de supprimer des lignes'
            .AllowUserToDeleteRows = False
            'Possibilité de redimensionner une colonne'
            .AllowUserToResizeColumns = False
            'Possibilité de redimensionner les lignes'
            .AllowUserToResizeRows = False
            'Possibilité de déplacer des colonnes'
            .AllowUserToOrderColumns = False
        End With
#End Region
        'Initialisation des variables generales
        Initialisation(Raide, Assemblage, Traversant, Cat_Cisaill, Cat_Tract, Mod_Prof, type_prof, thu, thd, Ar, fyC, lc, Mod_Prof_PG, type_prof_PG, fyPG, Mod_Prof_PD, type_prof_PD, fyPD, LbG, LbD, kb, LjarG, LjarD, αG, αD, hpG, bpG, tpG, epuG, epdG, fyPlG, abstG, abwG, abscG, Soudure_AutoG, hpD, bpD, tpD, epuD, epdD, fyPlD, abstD, abwD, abscD, Soudure_AutoD, fyS, Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S, classeG, DiamG, nbRG, e1G, e2G, YG, classeD, DiamD, nbRD, e1D, e2D, YD, Ks, µ)

        'Initialisation de l'affichage
        Affichage(Raide, Assemblage, Traversant, Cat_Cisaill, Cat_Tract, Mod_Prof, type_prof, thu, thd, Ar, fyC, lc, Mod_Prof_PG, type_prof_PG, fyPG, Mod_Prof_PD, type_prof_PD, fyPD, LbG, LbD, kb, LjarG, LjarD, αG, αD, hpG, bpG, tpG, epuG, epdG, fyPlG, abstG, abwG, abscG, Soudure_AutoG, hpD, bpD, tpD, epuD, epdD, fyPlD, abstD, abwD, abscD, Soudure_AutoD, fyS, Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S, classeG, DiamG, nbRG, e1G, e2G, YG, classeD, DiamD, nbRD, e1D, e2D, YD, Ks, µ)

        'Masquage des elements
        lblPotSup.Visible = False
        ' Hides the label, unit label and text box for the Nc2, Mc2 and Vc2 values, together with
        ' the upper label before them.
        LblNc2.Visible = False : LblNc2_dan.Visible = False : TxtNc2.Visible = False
        LblMc2.Visible = False : TxtMc2.Visible = False : LblMc2_dan.Visible = False
        LblVc2.Visible = False : txtVc2.Visible = False : LblVc2_dan.Visible = False
        lblPotInf.Visible = False
        ' Same hiding for the Nc1, Mc1 and Vc1 values, under the lower label.
        lblNc1.Visible = False : lblNc1_dan.Visible = False : TxtNc1.Visible = False
        lblMc1.Visible = False : TxtMc1.Visible = False : lblMc1_dan.Visible = False
        lblVc1.Visible = False : txtVc1.Visible = False : lblVc1_dan.Visible = False

        'Masquage de l'effort limitant à l'ELS pour la poutre
        LblEffortELS.Visible = False
    End Sub
#End Region

#Region "Datagrid view"
    ''' <summary>
    ''' The label is derived from the row count after the add. With two rows, i becomes 3, row index
    ''' 2 gets "Y3", and its label cell is locked.
    ''' </summary>
    Private Sub btnDVG1Plus_Click(sender As Object, e As EventArgs) Handles btnDVG1Plus.Click
        'Ajout d'une ligne'
        DVG1.Rows.Add()
        ' i - 1 is the index of the last row only because user row adding is turned off, so there
        ' is no trailing new-row placeholder.
        Dim i As Integer = DVG1.RowCount
        'Ajout le nom'
        DVG1.Item(0, i - 1).Value = "Y" & i
        'Verrouillage des cellules de la premiere colonne'
        DVG1.Rows(i - 1).Cells(0).ReadOnly = True
    End Sub
    ''' <summary>
    ''' Removes only the last row, so the remaining labels stay sequential and the next added row
    ''' reuses the removed name.
    ''' </summary>
    Private Sub btnDVG1Moins_Click(sender As Object, e As EventArgs) Handles btnDVG1Moins.Click
        Dim i As Integer = DVG1.RowCount
        ' On an empty grid this guard prevents RemoveAt(-1).
        If i = 0 Then Exit Sub
        DVG1.Rows.RemoveAt(i - 1)
    End Sub
    ''' <summary>
    ''' Same as btnDVG1Plus_Click, but for DVG2.
    ''' </summary>
    Private Sub btnDVG2Plus_Click(sender As Object, e As EventArgs) Handles btnDVG2Plus.Click
        'Ajout d'une ligne'
        DVG2.Rows.Add()
        Dim i As Integer = DVG2.RowCount
        'Ajout le nom'
        DVG2.Item(0, i - 1).Value = "Y" & i
        'Verrouillage des cellules de la premiere colonne'
        DVG2.Rows(i - 1).Cells(0).ReadOnly = True
    End Sub
    ''' <summary>
    ''' Same as btnDVG1Moins_Click, but for DVG2, with the same guard for an empty grid.
    ''' </summary>
    Private Sub btnDVG2Moins_Click(sender As Object, e As EventArgs) Handles btnDVG2Moins.Click
        Dim i As Integer = DVG2.RowCount
        If i = 0 Then Exit Sub
        DVG2.Rows.RemoveAt(i - 1)
    End Sub
#End Region

#Region "Initialisation"
    ''' <summary>
    ''' Assigns a fixed default to every ByRef parameter, so the caller's variables change. Most
    ''' dimensions, efforts and bolt values become 0, and every fy value becomes 235. It also
    ''' changes a control on the form by checking rbtnIPHE.
    ''' </summary>
    Private Sub Initialisation(ByRef Raide As Boolean, ByRef Assemblage As Integer, ByRef Traversant As Boolean, ByRef Cat_Cisaill As Integer, ByRef Cat_Tract As Integer, ByRef Mod_Prof As Integer, ByRef type_prof As Integer, ByRef thu As Double, ByRef thd As Double, ByRef Ar As Double, ByRef fyC As Integer, ByRef lc As Double, ByRef Mod_Prof_PG As Integer, ByRef type_prof_PG As Integer, ByRef fyPG As Integer, ByRef Mod_Prof_PD As Integer, ByRef type_prof_PD As Integer, ByRef fyPD As Integer, ByRef LbG As Double, ByRef LbD As Double, ByRef kb As Integer, ByRef LjarG As Double, ByRef LjarD As Double, ByRef αG As Double, ByRef αD As Double, ByRef hpG As Double, ByRef bpG As Double, ByRef tpG As Double, ByRef epuG As Double, ByRef epdG As Double, ByRef fyPlG As Integer, ByRef abstG As Double, ByRef abwG As Double, ByRef abscG As Double, ByRef Soudure_AutoG As Boolean, ByRef hpD As Double, ByRef bpD As Double, ByRef tpD As Double, ByRef epuD As Double, ByRef epdD As Double, ByRef fyPlD As Integer, ByRef abstD As Double, ByRef abwD As Double, ByRef abscD As Double, ByRef Soudure_AutoD As Boolean, ByRef fyS As Integer, ByRef Nb1 As Double, ByRef Nb2 As Double, ByRef Nc1 As Double, ByRef Nc2 As Double, ByRef Vb1 As Double, ByRef Vb2 As Double, ByRef Vc1 As Double, ByRef Vc2 As Double, ByRef Mb1 As Double, ByRef Mb2 As Double, ByRef Mc1 As Double, ByRef Mc2 As Double, ByRef Nb1S As Double, ByRef Nb2S As Double, ByRef Vb1S As Double, ByRef Vb2S As Double, ByRef classeG As Double, ByRef DiamG As Double, ByRef nbRG As Integer, ByRef e1G As Double, ByRef e2G As Double, ByRef YG() As Double, ByRef classeD As Double, ByRef DiamD As Double, ByRef nbRD As Integer, ByRef e1D As Double, ByRef e2D As Double, ByRef YD() As Double, ByRef Ks As Double, ByRef µ As Double)
        'Parametres generaux de l'assemblage'
        Raide = False
        ' Integer selectors such as Assemblage, Cat_Cisaill, Cat_Tract and Mod_Prof get nonzero
        ' defaults, while the beam profile selectors further down default to 0.
        Assemblage = 2
        Traversant = False
        Cat_Cisaill = 1
        Cat_Tract = 1
        Mod_Prof = 1
        type_prof = 0
        thu = 0
        thd = 0
        Ar = 0.005
        fyC = 235
        lc = 2.5
        'Profils des poutres'
        Mod_Prof_PG = 0
        type_prof_PG = 0
        Mod_Prof_PD = 0
        type_prof_PD = 0
        fyPG = 235
        fyPD = 235
        LbG = 0
        LbD = 0
        kb = 25
        LjarG = 0
        LjarD = 0
        αG = 0
        αD = 0
        'Platine gauche'
        hpG = 0
        bpG = 0
        tpG = 0
        epuG = 0
        epdG = 0
        fyPlG = 235
        abstG = 0
        abwG = 0
        abscG = 0
        ' Both plate weld flags default to True, unlike the other Boolean flags, which stay False.
        Soudure_AutoG = True
        'Platine droite'
        hpD = 0
        bpD = 0
        tpD = 0
        epuD = 0
        epdD = 0
        fyPlD = 235
        abstD = 0
        abwD = 0
        abscD = 0
        Soudure_AutoD = True
        fyS = 235
        'Efforts'
        Nb1 = 0
        Nb2 = 0
        Nc1 = 0
        Nc2 = 0
        Vb1 = 0
        Vb2 = 0
        Vc1 = 0
        Vc2 = 0
        Mb1 = 0
        Mb2 = 0
        Mc1 = 0
        Mc2 = 0
        Nb1S = 0
        Nb2S = 0
        Vb1S = 0
        Vb2S = 0
        'Boulons'
        classeG = 0
        DiamG = 0
        nbRG = 0
        e1G = 0
        e2G = 0
        classeD = 0
        DiamD = 0
        nbRD = 0
        e1D = 0
        e2D = 0
        Ks = 1
        µ = 0.5
        ' Because the arrays are ByRef, this replaces the caller's arrays with Nothing rather than
        ' clearing their contents. Any code that reads YD or YG after this must allow for Nothing.
        YD = Nothing
        YG = Nothing
        ' This runs during Load, before Affichage, so the radio button's checked state is already
        ' set when the display is initialised.
        rbtnIPHE.Checked = True
    End Sub
#End Region
End Class
