Partial Class frmAssembPP
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssembPP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.TxtMc2 = New System.Windows.Forms.TextBox()
        Me.TxtMc1 = New System.Windows.Forms.TextBox()
        Me.TxtNc2 = New System.Windows.Forms.TextBox()
        Me.TxtNc1 = New System.Windows.Forms.TextBox()
        Me.TxtVb1 = New System.Windows.Forms.TextBox()
        Me.TxtVb2 = New System.Windows.Forms.TextBox()
        Me.txtMb1 = New System.Windows.Forms.TextBox()
        Me.txtVc2 = New System.Windows.Forms.TextBox()
        Me.txtMb2 = New System.Windows.Forms.TextBox()
        Me.txtNb1 = New System.Windows.Forms.TextBox()
        Me.txtVc1 = New System.Windows.Forms.TextBox()
        Me.txtNb2 = New System.Windows.Forms.TextBox()
        Me.TxttpG = New System.Windows.Forms.TextBox()
        Me.txtbpG = New System.Windows.Forms.TextBox()
        Me.txtEpdG = New System.Windows.Forms.TextBox()
        Me.txtEpuG = New System.Windows.Forms.TextBox()
        Me.txtHpg = New System.Windows.Forms.TextBox()
        Me.txtHpD = New System.Windows.Forms.TextBox()
        Me.txtEpdD = New System.Windows.Forms.TextBox()
        Me.txtEpuD = New System.Windows.Forms.TextBox()
        Me.txtbpD = New System.Windows.Forms.TextBox()
        Me.txttpD = New System.Windows.Forms.TextBox()
        Me.txte1G = New System.Windows.Forms.TextBox()
        Me.txte2G = New System.Windows.Forms.TextBox()
        Me.txte2D = New System.Windows.Forms.TextBox()
        Me.txte1D = New System.Windows.Forms.TextBox()
        Me.ChkbBoulPlatIdent = New System.Windows.Forms.CheckBox()
        Me.txtAlphaD = New System.Windows.Forms.TextBox()
        Me.txtLjarD = New System.Windows.Forms.TextBox()
        Me.txtAlphaG = New System.Windows.Forms.TextBox()
        Me.txtLjarG = New System.Windows.Forms.TextBox()
        Me.chkbPlatIdent = New System.Windows.Forms.CheckBox()
        Me.txtAr = New System.Windows.Forms.TextBox()
        Me.CBacierS = New System.Windows.Forms.ComboBox()
        Me.txtabStG = New System.Windows.Forms.TextBox()
        Me.txtabScG = New System.Windows.Forms.TextBox()
        Me.txtabwG = New System.Windows.Forms.TextBox()
        Me.chkbSoudAutoG = New System.Windows.Forms.CheckBox()
        Me.chkbSoudAutoD = New System.Windows.Forms.CheckBox()
        Me.txtabStD = New System.Windows.Forms.TextBox()
        Me.txtabScD = New System.Windows.Forms.TextBox()
        Me.txtabwD = New System.Windows.Forms.TextBox()
        Me.txtNb1S = New System.Windows.Forms.TextBox()
        Me.txtVb1S = New System.Windows.Forms.TextBox()
        Me.txtVb2S = New System.Windows.Forms.TextBox()
        Me.txtNb2S = New System.Windows.Forms.TextBox()
        Me.txtKs = New System.Windows.Forms.TextBox()
        Me.txtMu = New System.Windows.Forms.TextBox()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.Chkbe1Poteau = New System.Windows.Forms.CheckBox()
        Me.BtnHlpOng1e1 = New System.Windows.Forms.Button()
        Me.BtnHlpCategorieAttache = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tb0 = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CbAttachTendue = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CbAttachCisaill = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.pbType = New System.Windows.Forms.PictureBox()
        Me.GbGeomPot = New System.Windows.Forms.GroupBox()
        Me.RbtnAboutissant = New System.Windows.Forms.RadioButton()
        Me.RbtnTraversant = New System.Windows.Forms.RadioButton()
        Me.RbtnPPD = New System.Windows.Forms.RadioButton()
        Me.RbtnPPbi = New System.Windows.Forms.RadioButton()
        Me.RbtnPPG = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tb1 = New System.Windows.Forms.TabPage()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtEtage = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Gb1 = New System.Windows.Forms.GroupBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Lblraid_a_mm = New System.Windows.Forms.Label()
        Me.Lblraid_a = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PbRaidisseur = New System.Windows.Forms.PictureBox()
        Me.TxtThd = New System.Windows.Forms.TextBox()
        Me.TxtThu = New System.Windows.Forms.TextBox()
        Me.Lblep_thd_mm = New System.Windows.Forms.Label()
        Me.Lblep_thd = New System.Windows.Forms.Label()
        Me.Lblep_thu_mm = New System.Windows.Forms.Label()
        Me.Lblep_thu = New System.Windows.Forms.Label()
        Me.RbtnNonRaidie = New System.Windows.Forms.RadioButton()
        Me.RbtnRaidie = New System.Windows.Forms.RadioButton()
        Me.TextacPRS = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.rbtnIPHE = New System.Windows.Forms.RadioButton()
        Me.Texttf = New System.Windows.Forms.TextBox()
        Me.Texttw = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Textb = New System.Windows.Forms.TextBox()
        Me.Texth = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.RbtnPRS = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CBacierC = New System.Windows.Forms.ComboBox()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Tb2 = New System.Windows.Forms.TabPage()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Angle_degre = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Angle = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Jarret_mm = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Jarret = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG_Angle_degre = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG_Angle = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG_Jarret_mm = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG_Jarret = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Acier = New System.Windows.Forms.Label()
        Me.CbAcierPD = New System.Windows.Forms.ComboBox()
        Me.LblOng3_PtreG_Acier = New System.Windows.Forms.Label()
        Me.CbAcierPG = New System.Windows.Forms.ComboBox()
        Me.RbtnRig25 = New System.Windows.Forms.RadioButton()
        Me.RbtnRig8 = New System.Windows.Forms.RadioButton()
        Me.TxtLbD = New System.Windows.Forms.TextBox()
        Me.LblOng3_PtreD_Portee_m = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD_Portee = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TxtLbG = New System.Windows.Forms.TextBox()
        Me.LblOng3_PtreG_Portee_m = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG_Portee = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblOng3_PtreD = New System.Windows.Forms.Label()
        Me.CBModPD = New System.Windows.Forms.ComboBox()
        Me.CBDimPD = New System.Windows.Forms.ComboBox()
        Me.LblOng3_PtreD_Type = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblOng3_PtreG = New System.Windows.Forms.Label()
        Me.CBModPG = New System.Windows.Forms.ComboBox()
        Me.CBDimPG = New System.Windows.Forms.ComboBox()
        Me.LblOng3_PtreG_Type = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Tb3 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GbPlatD = New System.Windows.Forms.GroupBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cbacierPlD = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.GbPlatG = New System.Windows.Forms.GroupBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.cbacierPlG = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Tb4 = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GbDc = New System.Windows.Forms.GroupBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.GbBoulPlatD = New System.Windows.Forms.GroupBox()
        Me.btnDVG2Moins = New System.Windows.Forms.Button()
        Me.btnDVG2Plus = New System.Windows.Forms.Button()
        Me.DVG2 = New System.Windows.Forms.DataGridView()
        Me.C1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CbBoulonD = New System.Windows.Forms.ComboBox()
        Me.CbClasseD = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GbBoulPlatG = New System.Windows.Forms.GroupBox()
        Me.btnDVG1Moins = New System.Windows.Forms.Button()
        Me.btnDVG1Plus = New System.Windows.Forms.Button()
        Me.DVG1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CbBoulonG = New System.Windows.Forms.ComboBox()
        Me.CbClasseG = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.pbPlat = New System.Windows.Forms.PictureBox()
        Me.Tb5 = New System.Windows.Forms.TabPage()
        Me.LblEffortELS = New System.Windows.Forms.Label()
        Me.lblVb2S_dan = New System.Windows.Forms.Label()
        Me.lblVb2S = New System.Windows.Forms.Label()
        Me.lblNb2S = New System.Windows.Forms.Label()
        Me.lblNb2S_dan = New System.Windows.Forms.Label()
        Me.lblPotGaucheELS = New System.Windows.Forms.Label()
        Me.lblPotGaucheELU = New System.Windows.Forms.Label()
        Me.LblVb1S_dan = New System.Windows.Forms.Label()
        Me.LblVb1S = New System.Windows.Forms.Label()
        Me.LblNb1S = New System.Windows.Forms.Label()
        Me.LblNb1S_Dan = New System.Windows.Forms.Label()
        Me.lblPotDroitELS = New System.Windows.Forms.Label()
        Me.lblPotDroitELU = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblMc1 = New System.Windows.Forms.Label()
        Me.lblMc1_dan = New System.Windows.Forms.Label()
        Me.LblMc2_dan = New System.Windows.Forms.Label()
        Me.LblMc2 = New System.Windows.Forms.Label()
        Me.lblNc1 = New System.Windows.Forms.Label()
        Me.lblNc1_dan = New System.Windows.Forms.Label()
        Me.LblNc2_dan = New System.Windows.Forms.Label()
        Me.LblNc2 = New System.Windows.Forms.Label()
        Me.lblPotInf = New System.Windows.Forms.Label()
        Me.lblPotSup = New System.Windows.Forms.Label()
        Me.LblVb1_dan = New System.Windows.Forms.Label()
        Me.LblVb1 = New System.Windows.Forms.Label()
        Me.lblVb2_dan = New System.Windows.Forms.Label()
        Me.lblVb2 = New System.Windows.Forms.Label()
        Me.lblPotDroit = New System.Windows.Forms.Label()
        Me.lblPotGauche = New System.Windows.Forms.Label()
        Me.LblMb1 = New System.Windows.Forms.Label()
        Me.lblVc1 = New System.Windows.Forms.Label()
        Me.LblNb1 = New System.Windows.Forms.Label()
        Me.lblMb2_dan = New System.Windows.Forms.Label()
        Me.LblMb1_dan = New System.Windows.Forms.Label()
        Me.lblNb2_dan = New System.Windows.Forms.Label()
        Me.lblVc1_dan = New System.Windows.Forms.Label()
        Me.LblNb1_daN = New System.Windows.Forms.Label()
        Me.LblVc2_dan = New System.Windows.Forms.Label()
        Me.lblMb2 = New System.Windows.Forms.Label()
        Me.LblVc2 = New System.Windows.Forms.Label()
        Me.lblNb2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.Tb0.SuspendLayout()
        CType(Me.pbType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbGeomPot.SuspendLayout()
        Me.Tb1.SuspendLayout()
        Me.Gb1.SuspendLayout()
        CType(Me.PbRaidisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb3.SuspendLayout()
        Me.GbPlatD.SuspendLayout()
        Me.GbPlatG.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb4.SuspendLayout()
        Me.GbDc.SuspendLayout()
        Me.GbBoulPlatD.SuspendLayout()
        CType(Me.DVG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbBoulPlatG.SuspendLayout()
        CType(Me.DVG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = My.Resources.Resources.data
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(405, 467)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(125, 25)
        Me.BtnSauvegarde.TabIndex = 205
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = My.Resources.Resources.Ouvrir
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(274, 467)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(125, 25)
        Me.BtnFichier.TabIndex = 204
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = My.Resources.Resources.valider
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(667, 467)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(125, 25)
        Me.BtnCalcul.TabIndex = 203
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lance le calcul de l'assemblage suivant l'EN1993-1-8 et affiche les résultats")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'TxtMc2
        '
        Me.TxtMc2.Location = New System.Drawing.Point(216, 71)
        Me.TxtMc2.Name = "TxtMc2"
        Me.TxtMc2.Size = New System.Drawing.Size(53, 20)
        Me.TxtMc2.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TxtMc2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxtMc1
        '
        Me.TxtMc1.Location = New System.Drawing.Point(542, 350)
        Me.TxtMc1.Name = "TxtMc1"
        Me.TxtMc1.Size = New System.Drawing.Size(53, 20)
        Me.TxtMc1.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.TxtMc1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxtNc2
        '
        Me.TxtNc2.Location = New System.Drawing.Point(216, 45)
        Me.TxtNc2.Name = "TxtNc2"
        Me.TxtNc2.Size = New System.Drawing.Size(53, 20)
        Me.TxtNc2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtNc2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxtNc1
        '
        Me.TxtNc1.Location = New System.Drawing.Point(542, 324)
        Me.TxtNc1.Name = "TxtNc1"
        Me.TxtNc1.Size = New System.Drawing.Size(53, 20)
        Me.TxtNc1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.TxtNc1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxtVb1
        '
        Me.TxtVb1.Location = New System.Drawing.Point(658, 157)
        Me.TxtVb1.Name = "TxtVb1"
        Me.TxtVb1.Size = New System.Drawing.Size(53, 20)
        Me.TxtVb1.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TxtVb1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxtVb2
        '
        Me.TxtVb2.Location = New System.Drawing.Point(61, 191)
        Me.TxtVb2.Name = "TxtVb2"
        Me.TxtVb2.Size = New System.Drawing.Size(53, 20)
        Me.TxtVb2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.TxtVb2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtMb1
        '
        Me.txtMb1.Location = New System.Drawing.Point(658, 131)
        Me.txtMb1.Name = "txtMb1"
        Me.txtMb1.Size = New System.Drawing.Size(53, 20)
        Me.txtMb1.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtMb1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtVc2
        '
        Me.txtVc2.Location = New System.Drawing.Point(216, 95)
        Me.txtVc2.Name = "txtVc2"
        Me.txtVc2.Size = New System.Drawing.Size(53, 20)
        Me.txtVc2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtVc2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtMb2
        '
        Me.txtMb2.Location = New System.Drawing.Point(61, 165)
        Me.txtMb2.Name = "txtMb2"
        Me.txtMb2.Size = New System.Drawing.Size(53, 20)
        Me.txtMb2.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtMb2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtNb1
        '
        Me.txtNb1.Location = New System.Drawing.Point(658, 105)
        Me.txtNb1.Name = "txtNb1"
        Me.txtNb1.Size = New System.Drawing.Size(53, 20)
        Me.txtNb1.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtNb1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtVc1
        '
        Me.txtVc1.Location = New System.Drawing.Point(542, 374)
        Me.txtVc1.Name = "txtVc1"
        Me.txtVc1.Size = New System.Drawing.Size(53, 20)
        Me.txtVc1.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtVc1, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtNb2
        '
        Me.txtNb2.Location = New System.Drawing.Point(61, 139)
        Me.txtNb2.Name = "txtNb2"
        Me.txtNb2.Size = New System.Drawing.Size(53, 20)
        Me.txtNb2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtNb2, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'TxttpG
        '
        Me.TxttpG.Location = New System.Drawing.Point(123, 79)
        Me.TxttpG.Name = "TxttpG"
        Me.TxttpG.Size = New System.Drawing.Size(53, 20)
        Me.TxttpG.TabIndex = 202
        Me.ToolTip1.SetToolTip(Me.TxttpG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtbpG
        '
        Me.txtbpG.Location = New System.Drawing.Point(123, 53)
        Me.txtbpG.Name = "txtbpG"
        Me.txtbpG.Size = New System.Drawing.Size(53, 20)
        Me.txtbpG.TabIndex = 201
        Me.ToolTip1.SetToolTip(Me.txtbpG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtEpdG
        '
        Me.txtEpdG.Location = New System.Drawing.Point(123, 139)
        Me.txtEpdG.Name = "txtEpdG"
        Me.txtEpdG.Size = New System.Drawing.Size(53, 20)
        Me.txtEpdG.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.txtEpdG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtEpuG
        '
        Me.txtEpuG.Location = New System.Drawing.Point(123, 113)
        Me.txtEpuG.Name = "txtEpuG"
        Me.txtEpuG.Size = New System.Drawing.Size(53, 20)
        Me.txtEpuG.TabIndex = 203
        Me.ToolTip1.SetToolTip(Me.txtEpuG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtHpg
        '
        Me.txtHpg.Location = New System.Drawing.Point(123, 24)
        Me.txtHpg.Name = "txtHpg"
        Me.txtHpg.Size = New System.Drawing.Size(53, 20)
        Me.txtHpg.TabIndex = 200
        Me.ToolTip1.SetToolTip(Me.txtHpg, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtHpD
        '
        Me.txtHpD.Location = New System.Drawing.Point(123, 23)
        Me.txtHpD.Name = "txtHpD"
        Me.txtHpD.Size = New System.Drawing.Size(53, 20)
        Me.txtHpD.TabIndex = 206
        Me.ToolTip1.SetToolTip(Me.txtHpD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtEpdD
        '
        Me.txtEpdD.Location = New System.Drawing.Point(123, 138)
        Me.txtEpdD.Name = "txtEpdD"
        Me.txtEpdD.Size = New System.Drawing.Size(53, 20)
        Me.txtEpdD.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.txtEpdD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtEpuD
        '
        Me.txtEpuD.Location = New System.Drawing.Point(123, 112)
        Me.txtEpuD.Name = "txtEpuD"
        Me.txtEpuD.Size = New System.Drawing.Size(53, 20)
        Me.txtEpuD.TabIndex = 209
        Me.ToolTip1.SetToolTip(Me.txtEpuD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtbpD
        '
        Me.txtbpD.Location = New System.Drawing.Point(123, 52)
        Me.txtbpD.Name = "txtbpD"
        Me.txtbpD.Size = New System.Drawing.Size(53, 20)
        Me.txtbpD.TabIndex = 207
        Me.ToolTip1.SetToolTip(Me.txtbpD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txttpD
        '
        Me.txttpD.Location = New System.Drawing.Point(123, 78)
        Me.txttpD.Name = "txttpD"
        Me.txttpD.Size = New System.Drawing.Size(53, 20)
        Me.txttpD.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.txttpD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txte1G
        '
        Me.txte1G.Location = New System.Drawing.Point(51, 84)
        Me.txte1G.Name = "txte1G"
        Me.txte1G.Size = New System.Drawing.Size(46, 20)
        Me.txte1G.TabIndex = 222
        Me.ToolTip1.SetToolTip(Me.txte1G, "Distance entre l'axe du trou et le bord supérieur de la platine")
        '
        'txte2G
        '
        Me.txte2G.Location = New System.Drawing.Point(50, 110)
        Me.txte2G.Name = "txte2G"
        Me.txte2G.Size = New System.Drawing.Size(47, 20)
        Me.txte2G.TabIndex = 223
        Me.ToolTip1.SetToolTip(Me.txte2G, "Distance entre l'axe du trou et le bord de l'aile de la platine d'about")
        '
        'txte2D
        '
        Me.txte2D.Location = New System.Drawing.Point(50, 110)
        Me.txte2D.Name = "txte2D"
        Me.txte2D.Size = New System.Drawing.Size(47, 20)
        Me.txte2D.TabIndex = 228
        Me.ToolTip1.SetToolTip(Me.txte2D, "Distance entre l'axe du trou et le bord de l'aile de la platine d'about")
        '
        'txte1D
        '
        Me.txte1D.Location = New System.Drawing.Point(51, 84)
        Me.txte1D.Name = "txte1D"
        Me.txte1D.Size = New System.Drawing.Size(46, 20)
        Me.txte1D.TabIndex = 227
        Me.ToolTip1.SetToolTip(Me.txte1D, "Distance entre l'axe du trou et le bord supérieur de la platine")
        '
        'ChkbBoulPlatIdent
        '
        Me.ChkbBoulPlatIdent.AutoSize = True
        Me.ChkbBoulPlatIdent.Location = New System.Drawing.Point(6, 379)
        Me.ChkbBoulPlatIdent.Name = "ChkbBoulPlatIdent"
        Me.ChkbBoulPlatIdent.Size = New System.Drawing.Size(343, 17)
        Me.ChkbBoulPlatIdent.TabIndex = 202
        Me.ChkbBoulPlatIdent.Text = "Montage boulon identique suite à platine gauche et droite identique"
        Me.ToolTip1.SetToolTip(Me.ChkbBoulPlatIdent, "A cocher si le montage des boulons sur les platines gauche et droite sont identiqu" & _
        "es. Dans ce cas, seuls les boulons sur la platine de gauche ont besoin d'être re" & _
        "nseignés.")
        Me.ChkbBoulPlatIdent.UseVisualStyleBackColor = True
        '
        'txtAlphaD
        '
        Me.txtAlphaD.Location = New System.Drawing.Point(144, 182)
        Me.txtAlphaD.Name = "txtAlphaD"
        Me.txtAlphaD.Size = New System.Drawing.Size(53, 20)
        Me.txtAlphaD.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtAlphaD, "Angle que forme la traverse par rapport à l'horizontale - angle en degré")
        '
        'txtLjarD
        '
        Me.txtLjarD.Location = New System.Drawing.Point(144, 208)
        Me.txtLjarD.Name = "txtLjarD"
        Me.txtLjarD.Size = New System.Drawing.Size(53, 20)
        Me.txtLjarD.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtLjarD, "Longueur développé horizontale du jarret hors épaisseur platine d'about")
        '
        'txtAlphaG
        '
        Me.txtAlphaG.Location = New System.Drawing.Point(144, 67)
        Me.txtAlphaG.Name = "txtAlphaG"
        Me.txtAlphaG.Size = New System.Drawing.Size(53, 20)
        Me.txtAlphaG.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtAlphaG, "Angle que forme la traverse par rapport à l'horizontale - angle en degré")
        '
        'txtLjarG
        '
        Me.txtLjarG.Location = New System.Drawing.Point(144, 93)
        Me.txtLjarG.Name = "txtLjarG"
        Me.txtLjarG.Size = New System.Drawing.Size(53, 20)
        Me.txtLjarG.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtLjarG, "Longueur développé horizontale du jarret hors épaisseur platine d'about")
        '
        'chkbPlatIdent
        '
        Me.chkbPlatIdent.AutoSize = True
        Me.chkbPlatIdent.Location = New System.Drawing.Point(525, 388)
        Me.chkbPlatIdent.Name = "chkbPlatIdent"
        Me.chkbPlatIdent.Size = New System.Drawing.Size(184, 17)
        Me.chkbPlatIdent.TabIndex = 213
        Me.chkbPlatIdent.Text = "Platine gauche et droite identique"
        Me.ToolTip1.SetToolTip(Me.chkbPlatIdent, "A cocher si les platines gauche et droite sont identiques. Dans ce cas, seule la p" & _
        "latine de gauche a besoin d'être renseignée.")
        Me.chkbPlatIdent.UseVisualStyleBackColor = True
        '
        'txtAr
        '
        Me.txtAr.Location = New System.Drawing.Point(228, 122)
        Me.txtAr.Name = "txtAr"
        Me.txtAr.Size = New System.Drawing.Size(51, 20)
        Me.txtAr.TabIndex = 252
        Me.ToolTip1.SetToolTip(Me.txtAr, "identique pour le raidisseur haut et bas.")
        '
        'CBacierS
        '
        Me.CBacierS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacierS.FormattingEnabled = True
        Me.CBacierS.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacierS.Location = New System.Drawing.Point(623, 351)
        Me.CBacierS.Name = "CBacierS"
        Me.CBacierS.Size = New System.Drawing.Size(130, 21)
        Me.CBacierS.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.CBacierS, "Par simplification, la nuance d'acier utilisé pour les cordons de soudure de la p" & _
        "latine gauche et de la platine droite sont identiques.")
        '
        'txtabStG
        '
        Me.txtabStG.Location = New System.Drawing.Point(366, 24)
        Me.txtabStG.Name = "txtabStG"
        Me.txtabStG.Size = New System.Drawing.Size(53, 20)
        Me.txtabStG.TabIndex = 230
        Me.ToolTip1.SetToolTip(Me.txtabStG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtabScG
        '
        Me.txtabScG.Location = New System.Drawing.Point(366, 79)
        Me.txtabScG.Name = "txtabScG"
        Me.txtabScG.Size = New System.Drawing.Size(53, 20)
        Me.txtabScG.TabIndex = 232
        Me.ToolTip1.SetToolTip(Me.txtabScG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtabwG
        '
        Me.txtabwG.Location = New System.Drawing.Point(366, 53)
        Me.txtabwG.Name = "txtabwG"
        Me.txtabwG.Size = New System.Drawing.Size(53, 20)
        Me.txtabwG.TabIndex = 231
        Me.ToolTip1.SetToolTip(Me.txtabwG, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'chkbSoudAutoG
        '
        Me.chkbSoudAutoG.AutoSize = True
        Me.chkbSoudAutoG.Location = New System.Drawing.Point(239, 115)
        Me.chkbSoudAutoG.Name = "chkbSoudAutoG"
        Me.chkbSoudAutoG.Size = New System.Drawing.Size(221, 17)
        Me.chkbSoudAutoG.TabIndex = 239
        Me.chkbSoudAutoG.Text = "Dimensions soudures calculés par logiciel"
        Me.ToolTip1.SetToolTip(Me.chkbSoudAutoG, "A cocher si vous souhaitez que le logiciel calcule les gorges des soudures de la " & _
        "platine sur la traverse.")
        Me.chkbSoudAutoG.UseVisualStyleBackColor = True
        '
        'chkbSoudAutoD
        '
        Me.chkbSoudAutoD.AutoSize = True
        Me.chkbSoudAutoD.Location = New System.Drawing.Point(248, 115)
        Me.chkbSoudAutoD.Name = "chkbSoudAutoD"
        Me.chkbSoudAutoD.Size = New System.Drawing.Size(221, 17)
        Me.chkbSoudAutoD.TabIndex = 249
        Me.chkbSoudAutoD.Text = "Dimensions soudures calculés par logiciel"
        Me.ToolTip1.SetToolTip(Me.chkbSoudAutoD, "A cocher si vous souhaitez que le logiciel calcule les gorges des soudures de la " & _
        "platine sur la traverse.")
        Me.chkbSoudAutoD.UseVisualStyleBackColor = True
        '
        'txtabStD
        '
        Me.txtabStD.Location = New System.Drawing.Point(375, 24)
        Me.txtabStD.Name = "txtabStD"
        Me.txtabStD.Size = New System.Drawing.Size(53, 20)
        Me.txtabStD.TabIndex = 240
        Me.ToolTip1.SetToolTip(Me.txtabStD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtabScD
        '
        Me.txtabScD.Location = New System.Drawing.Point(375, 79)
        Me.txtabScD.Name = "txtabScD"
        Me.txtabScD.Size = New System.Drawing.Size(53, 20)
        Me.txtabScD.TabIndex = 242
        Me.ToolTip1.SetToolTip(Me.txtabScD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtabwD
        '
        Me.txtabwD.Location = New System.Drawing.Point(375, 53)
        Me.txtabwD.Name = "txtabwD"
        Me.txtabwD.Size = New System.Drawing.Size(53, 20)
        Me.txtabwD.TabIndex = 241
        Me.ToolTip1.SetToolTip(Me.txtabwD, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtNb1S
        '
        Me.txtNb1S.Location = New System.Drawing.Point(658, 211)
        Me.txtNb1S.Name = "txtNb1S"
        Me.txtNb1S.Size = New System.Drawing.Size(53, 20)
        Me.txtNb1S.TabIndex = 280
        Me.ToolTip1.SetToolTip(Me.txtNb1S, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtVb1S
        '
        Me.txtVb1S.Location = New System.Drawing.Point(658, 237)
        Me.txtVb1S.Name = "txtVb1S"
        Me.txtVb1S.Size = New System.Drawing.Size(53, 20)
        Me.txtVb1S.TabIndex = 283
        Me.ToolTip1.SetToolTip(Me.txtVb1S, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtVb2S
        '
        Me.txtVb2S.Location = New System.Drawing.Point(61, 266)
        Me.txtVb2S.Name = "txtVb2S"
        Me.txtVb2S.Size = New System.Drawing.Size(53, 20)
        Me.txtVb2S.TabIndex = 291
        Me.ToolTip1.SetToolTip(Me.txtVb2S, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtNb2S
        '
        Me.txtNb2S.Location = New System.Drawing.Point(61, 240)
        Me.txtNb2S.Name = "txtNb2S"
        Me.txtNb2S.Size = New System.Drawing.Size(53, 20)
        Me.txtNb2S.TabIndex = 288
        Me.ToolTip1.SetToolTip(Me.txtNb2S, "de base, le logiciel prend une valeur égale à la largeur d'aile du profilé du pot" & _
        "eau indiqué plus haut.")
        '
        'txtKs
        '
        Me.txtKs.Location = New System.Drawing.Point(51, 29)
        Me.txtKs.Name = "txtKs"
        Me.txtKs.Size = New System.Drawing.Size(46, 20)
        Me.txtKs.TabIndex = 229
        Me.ToolTip1.SetToolTip(Me.txtKs, "Coefficient fonction du type de percement - Voir aide")
        '
        'txtMu
        '
        Me.txtMu.Location = New System.Drawing.Point(51, 65)
        Me.txtMu.Name = "txtMu"
        Me.txtMu.Size = New System.Drawing.Size(46, 20)
        Me.txtMu.TabIndex = 232
        Me.ToolTip1.SetToolTip(Me.txtMu, "Coefficient de frottement - Voir aide")
        '
        'BtnZero
        '
        Me.BtnZero.Image = My.Resources.Resources.delete
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(12, 467)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(125, 25)
        Me.BtnZero.TabIndex = 202
        Me.BtnZero.Text = "Effacer les données"
        Me.BtnZero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnZero, "Efface toutes les variables pour permettre de faire un nouveau calcul avec des do" & _
        "nnées différentes")
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(143, 467)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(125, 25)
        Me.BtnAide.TabIndex = 236
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Afficher l'aide générale du calcul de pannes")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'Chkbe1Poteau
        '
        Me.Chkbe1Poteau.AutoSize = True
        Me.Chkbe1Poteau.Checked = True
        Me.Chkbe1Poteau.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkbe1Poteau.Enabled = False
        Me.Chkbe1Poteau.Location = New System.Drawing.Point(18, 65)
        Me.Chkbe1Poteau.Name = "Chkbe1Poteau"
        Me.Chkbe1Poteau.Size = New System.Drawing.Size(320, 17)
        Me.Chkbe1Poteau.TabIndex = 2
        Me.Chkbe1Poteau.Text = "Pince longitudinale e1 supérieure ou égale à celle de la platine"
        Me.ToolTip1.SetToolTip(Me.Chkbe1Poteau, "Cette pince concerne la pince longitudinale du poteau.")
        Me.Chkbe1Poteau.UseVisualStyleBackColor = True
        '
        'BtnHlpOng1e1
        '
        Me.BtnHlpOng1e1.AutoSize = True
        Me.BtnHlpOng1e1.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpOng1e1.FlatAppearance.BorderSize = 0
        Me.BtnHlpOng1e1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpOng1e1.Image = CType(resources.GetObject("BtnHlpOng1e1.Image"), System.Drawing.Image)
        Me.BtnHlpOng1e1.Location = New System.Drawing.Point(344, 61)
        Me.BtnHlpOng1e1.Name = "BtnHlpOng1e1"
        Me.BtnHlpOng1e1.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpOng1e1.TabIndex = 171
        Me.ToolTip1.SetToolTip(Me.BtnHlpOng1e1, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpOng1e1.UseVisualStyleBackColor = True
        '
        'BtnHlpCategorieAttache
        '
        Me.BtnHlpCategorieAttache.AutoSize = True
        Me.BtnHlpCategorieAttache.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCategorieAttache.FlatAppearance.BorderSize = 0
        Me.BtnHlpCategorieAttache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCategorieAttache.Image = CType(resources.GetObject("BtnHlpCategorieAttache.Image"), System.Drawing.Image)
        Me.BtnHlpCategorieAttache.Location = New System.Drawing.Point(301, 270)
        Me.BtnHlpCategorieAttache.Name = "BtnHlpCategorieAttache"
        Me.BtnHlpCategorieAttache.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCategorieAttache.TabIndex = 218
        Me.ToolTip1.SetToolTip(Me.BtnHlpCategorieAttache, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpCategorieAttache.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Tb0)
        Me.TabControl1.Controls.Add(Me.Tb1)
        Me.TabControl1.Controls.Add(Me.Tb2)
        Me.TabControl1.Controls.Add(Me.Tb3)
        Me.TabControl1.Controls.Add(Me.Tb4)
        Me.TabControl1.Controls.Add(Me.Tb5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(780, 438)
        Me.TabControl1.TabIndex = 235
        '
        'Tb0
        '
        Me.Tb0.Controls.Add(Me.BtnHlpCategorieAttache)
        Me.Tb0.Controls.Add(Me.Label47)
        Me.Tb0.Controls.Add(Me.CbAttachTendue)
        Me.Tb0.Controls.Add(Me.Label46)
        Me.Tb0.Controls.Add(Me.CbAttachCisaill)
        Me.Tb0.Controls.Add(Me.Label45)
        Me.Tb0.Controls.Add(Me.pbType)
        Me.Tb0.Controls.Add(Me.GbGeomPot)
        Me.Tb0.Controls.Add(Me.RbtnPPD)
        Me.Tb0.Controls.Add(Me.RbtnPPbi)
        Me.Tb0.Controls.Add(Me.RbtnPPG)
        Me.Tb0.Controls.Add(Me.Label1)
        Me.Tb0.Location = New System.Drawing.Point(4, 22)
        Me.Tb0.Name = "Tb0"
        Me.Tb0.Size = New System.Drawing.Size(772, 412)
        Me.Tb0.TabIndex = 3
        Me.Tb0.Text = "Type d'assemblage"
        Me.Tb0.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(82, 351)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(86, 13)
        Me.Label47.TabIndex = 217
        Me.Label47.Text = "Attache tendue :"
        '
        'CbAttachTendue
        '
        Me.CbAttachTendue.FormattingEnabled = True
        Me.CbAttachTendue.Items.AddRange(New Object() {"Catégorie D", "Catégorie E"})
        Me.CbAttachTendue.Location = New System.Drawing.Point(174, 348)
        Me.CbAttachTendue.Name = "CbAttachTendue"
        Me.CbAttachTendue.Size = New System.Drawing.Size(121, 21)
        Me.CbAttachTendue.TabIndex = 216
        Me.CbAttachTendue.Text = "Catégorie E"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(46, 312)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(122, 13)
        Me.Label46.TabIndex = 215
        Me.Label46.Text = "Attache en cisaillement :"
        '
        'CbAttachCisaill
        '
        Me.CbAttachCisaill.FormattingEnabled = True
        Me.CbAttachCisaill.Items.AddRange(New Object() {"Catégorie A", "Catégorie B", "Catégorie C"})
        Me.CbAttachCisaill.Location = New System.Drawing.Point(174, 309)
        Me.CbAttachCisaill.Name = "CbAttachCisaill"
        Me.CbAttachCisaill.Size = New System.Drawing.Size(121, 21)
        Me.CbAttachCisaill.TabIndex = 214
        Me.CbAttachCisaill.Text = "Catégorie C"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(46, 273)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(249, 16)
        Me.Label45.TabIndex = 213
        Me.Label45.Text = "Catégories d'attaches boulonnées:"
        '
        'pbType
        '
        Me.pbType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbType.Image = My.Resources.Resources.PoteauT2P
        Me.pbType.Location = New System.Drawing.Point(477, 85)
        Me.pbType.Name = "pbType"
        Me.pbType.Size = New System.Drawing.Size(183, 204)
        Me.pbType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbType.TabIndex = 212
        Me.pbType.TabStop = False
        '
        'GbGeomPot
        '
        Me.GbGeomPot.Controls.Add(Me.BtnHlpOng1e1)
        Me.GbGeomPot.Controls.Add(Me.Chkbe1Poteau)
        Me.GbGeomPot.Controls.Add(Me.RbtnAboutissant)
        Me.GbGeomPot.Controls.Add(Me.RbtnTraversant)
        Me.GbGeomPot.Location = New System.Drawing.Point(45, 144)
        Me.GbGeomPot.Name = "GbGeomPot"
        Me.GbGeomPot.Size = New System.Drawing.Size(373, 100)
        Me.GbGeomPot.TabIndex = 211
        Me.GbGeomPot.TabStop = False
        Me.GbGeomPot.Text = "Géométrie du poteau"
        '
        'RbtnAboutissant
        '
        Me.RbtnAboutissant.AutoSize = True
        Me.RbtnAboutissant.Location = New System.Drawing.Point(17, 42)
        Me.RbtnAboutissant.Name = "RbtnAboutissant"
        Me.RbtnAboutissant.Size = New System.Drawing.Size(116, 17)
        Me.RbtnAboutissant.TabIndex = 1
        Me.RbtnAboutissant.Text = "Poteau aboutissant"
        Me.RbtnAboutissant.UseVisualStyleBackColor = True
        '
        'RbtnTraversant
        '
        Me.RbtnTraversant.AutoSize = True
        Me.RbtnTraversant.Location = New System.Drawing.Point(18, 19)
        Me.RbtnTraversant.Name = "RbtnTraversant"
        Me.RbtnTraversant.Size = New System.Drawing.Size(109, 17)
        Me.RbtnTraversant.TabIndex = 0
        Me.RbtnTraversant.Text = "Poteau traversant"
        Me.RbtnTraversant.UseVisualStyleBackColor = True
        '
        'RbtnPPD
        '
        Me.RbtnPPD.AutoSize = True
        Me.RbtnPPD.Location = New System.Drawing.Point(45, 77)
        Me.RbtnPPD.Name = "RbtnPPD"
        Me.RbtnPPD.Size = New System.Drawing.Size(270, 17)
        Me.RbtnPPD.TabIndex = 210
        Me.RbtnPPD.Text = "Encastrement poteau - poutre Assemblage unilateral"
        Me.RbtnPPD.UseVisualStyleBackColor = True
        '
        'RbtnPPbi
        '
        Me.RbtnPPbi.AutoSize = True
        Me.RbtnPPbi.Location = New System.Drawing.Point(45, 100)
        Me.RbtnPPbi.Name = "RbtnPPbi"
        Me.RbtnPPbi.Size = New System.Drawing.Size(264, 17)
        Me.RbtnPPbi.TabIndex = 209
        Me.RbtnPPbi.Text = "Encastrement poteau - poutre Assemblage bilateral"
        Me.RbtnPPbi.UseVisualStyleBackColor = True
        Me.RbtnPPbi.Visible = False
        '
        'RbtnPPG
        '
        Me.RbtnPPG.AutoSize = True
        Me.RbtnPPG.Location = New System.Drawing.Point(46, 58)
        Me.RbtnPPG.Name = "RbtnPPG"
        Me.RbtnPPG.Size = New System.Drawing.Size(309, 17)
        Me.RbtnPPG.TabIndex = 208
        Me.RbtnPPG.Text = "Encastrement poteau - poutre Assemblage unilateral gauche"
        Me.RbtnPPG.UseVisualStyleBackColor = True
        Me.RbtnPPG.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 16)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Type d'assemblage:"
        '
        'Tb1
        '
        Me.Tb1.Controls.Add(Me.Label50)
        Me.Tb1.Controls.Add(Me.txtEtage)
        Me.Tb1.Controls.Add(Me.Label40)
        Me.Tb1.Controls.Add(Me.Label49)
        Me.Tb1.Controls.Add(Me.Gb1)
        Me.Tb1.Controls.Add(Me.TextacPRS)
        Me.Tb1.Controls.Add(Me.Label14)
        Me.Tb1.Controls.Add(Me.Label72)
        Me.Tb1.Controls.Add(Me.rbtnIPHE)
        Me.Tb1.Controls.Add(Me.Texttf)
        Me.Tb1.Controls.Add(Me.Texttw)
        Me.Tb1.Controls.Add(Me.Label73)
        Me.Tb1.Controls.Add(Me.Label74)
        Me.Tb1.Controls.Add(Me.Label76)
        Me.Tb1.Controls.Add(Me.Textb)
        Me.Tb1.Controls.Add(Me.Texth)
        Me.Tb1.Controls.Add(Me.Label78)
        Me.Tb1.Controls.Add(Me.Label80)
        Me.Tb1.Controls.Add(Me.Label81)
        Me.Tb1.Controls.Add(Me.Label83)
        Me.Tb1.Controls.Add(Me.Label84)
        Me.Tb1.Controls.Add(Me.RbtnPRS)
        Me.Tb1.Controls.Add(Me.Label10)
        Me.Tb1.Controls.Add(Me.CBacierC)
        Me.Tb1.Controls.Add(Me.CBMod)
        Me.Tb1.Controls.Add(Me.CBDim)
        Me.Tb1.Controls.Add(Me.Label23)
        Me.Tb1.Controls.Add(Me.PictureBox3)
        Me.Tb1.Location = New System.Drawing.Point(4, 22)
        Me.Tb1.Name = "Tb1"
        Me.Tb1.Size = New System.Drawing.Size(772, 412)
        Me.Tb1.TabIndex = 2
        Me.Tb1.Text = "Poteau"
        Me.Tb1.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(28, 342)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(229, 13)
        Me.Label50.TabIndex = 205
        Me.Label50.Text = "Détermination des limites de rigidité (facultatif)  :"
        '
        'txtEtage
        '
        Me.txtEtage.Location = New System.Drawing.Point(143, 369)
        Me.txtEtage.Name = "txtEtage"
        Me.txtEtage.Size = New System.Drawing.Size(64, 20)
        Me.txtEtage.TabIndex = 202
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(213, 372)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(21, 13)
        Me.Label40.TabIndex = 204
        Me.Label40.Text = "(m)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(47, 372)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(89, 13)
        Me.Label49.TabIndex = 203
        Me.Label49.Text = "Hauteur d'étage :"
        '
        'Gb1
        '
        Me.Gb1.Controls.Add(Me.Label115)
        Me.Gb1.Controls.Add(Me.txtAr)
        Me.Gb1.Controls.Add(Me.Lblraid_a_mm)
        Me.Gb1.Controls.Add(Me.Lblraid_a)
        Me.Gb1.Controls.Add(Me.Label104)
        Me.Gb1.Controls.Add(Me.Label31)
        Me.Gb1.Controls.Add(Me.Label32)
        Me.Gb1.Controls.Add(Me.PbRaidisseur)
        Me.Gb1.Controls.Add(Me.TxtThd)
        Me.Gb1.Controls.Add(Me.TxtThu)
        Me.Gb1.Controls.Add(Me.Lblep_thd_mm)
        Me.Gb1.Controls.Add(Me.Lblep_thd)
        Me.Gb1.Controls.Add(Me.Lblep_thu_mm)
        Me.Gb1.Controls.Add(Me.Lblep_thu)
        Me.Gb1.Controls.Add(Me.RbtnNonRaidie)
        Me.Gb1.Controls.Add(Me.RbtnRaidie)
        Me.Gb1.Location = New System.Drawing.Point(406, 3)
        Me.Gb1.Name = "Gb1"
        Me.Gb1.Size = New System.Drawing.Size(340, 406)
        Me.Gb1.TabIndex = 201
        Me.Gb1.TabStop = False
        Me.Gb1.Text = "Raidisseurs :"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(3, 371)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(328, 32)
        Me.Label115.TabIndex = 253
        Me.Label115.Text = "La qualité d'acier du cordon de soudure des raidisseurs est identique à celle du " & _
    "poteau."
        '
        'Lblraid_a_mm
        '
        Me.Lblraid_a_mm.AutoSize = True
        Me.Lblraid_a_mm.Location = New System.Drawing.Point(288, 125)
        Me.Lblraid_a_mm.Name = "Lblraid_a_mm"
        Me.Lblraid_a_mm.Size = New System.Drawing.Size(29, 13)
        Me.Lblraid_a_mm.TabIndex = 251
        Me.Lblraid_a_mm.Text = "(mm)"
        '
        'Lblraid_a
        '
        Me.Lblraid_a.AutoSize = True
        Me.Lblraid_a.Location = New System.Drawing.Point(33, 125)
        Me.Lblraid_a.Name = "Lblraid_a"
        Me.Lblraid_a.Size = New System.Drawing.Size(183, 13)
        Me.Lblraid_a.TabIndex = 250
        Me.Lblraid_a.Text = "Gorge soudure raidisseur sur poteau :"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(3, 352)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(328, 15)
        Me.Label104.TabIndex = 249
        Me.Label104.Text = "La qualité de l'acier des raidisseurs est identique à celle du poteau."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 301)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 15)
        Me.Label31.TabIndex = 248
        Me.Label31.Text = "Nota :"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(3, 325)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(331, 27)
        Me.Label32.TabIndex = 247
        Me.Label32.Text = "Les raidisseurs sont alignés géométriquement sur l'axe des semelles de poutre ou p" & _
    "outre + jarret."
        '
        'PbRaidisseur
        '
        Me.PbRaidisseur.Image = CType(resources.GetObject("PbRaidisseur.Image"), System.Drawing.Image)
        Me.PbRaidisseur.Location = New System.Drawing.Point(104, 157)
        Me.PbRaidisseur.Name = "PbRaidisseur"
        Me.PbRaidisseur.Size = New System.Drawing.Size(149, 154)
        Me.PbRaidisseur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbRaidisseur.TabIndex = 246
        Me.PbRaidisseur.TabStop = False
        '
        'TxtThd
        '
        Me.TxtThd.Location = New System.Drawing.Point(228, 92)
        Me.TxtThd.Name = "TxtThd"
        Me.TxtThd.Size = New System.Drawing.Size(51, 20)
        Me.TxtThd.TabIndex = 245
        '
        'TxtThu
        '
        Me.TxtThu.Location = New System.Drawing.Point(228, 65)
        Me.TxtThu.Name = "TxtThu"
        Me.TxtThu.Size = New System.Drawing.Size(51, 20)
        Me.TxtThu.TabIndex = 244
        '
        'Lblep_thd_mm
        '
        Me.Lblep_thd_mm.AutoSize = True
        Me.Lblep_thd_mm.Location = New System.Drawing.Point(288, 95)
        Me.Lblep_thd_mm.Name = "Lblep_thd_mm"
        Me.Lblep_thd_mm.Size = New System.Drawing.Size(29, 13)
        Me.Lblep_thd_mm.TabIndex = 243
        Me.Lblep_thd_mm.Text = "(mm)"
        '
        'Lblep_thd
        '
        Me.Lblep_thd.AutoSize = True
        Me.Lblep_thd.Location = New System.Drawing.Point(108, 95)
        Me.Lblep_thd.Name = "Lblep_thd"
        Me.Lblep_thd.Size = New System.Drawing.Size(108, 13)
        Me.Lblep_thd.TabIndex = 242
        Me.Lblep_thd.Text = "Epaisseur basse thd :"
        '
        'Lblep_thu_mm
        '
        Me.Lblep_thu_mm.AutoSize = True
        Me.Lblep_thu_mm.Location = New System.Drawing.Point(288, 68)
        Me.Lblep_thu_mm.Name = "Lblep_thu_mm"
        Me.Lblep_thu_mm.Size = New System.Drawing.Size(29, 13)
        Me.Lblep_thu_mm.TabIndex = 241
        Me.Lblep_thu_mm.Text = "(mm)"
        '
        'Lblep_thu
        '
        Me.Lblep_thu.AutoSize = True
        Me.Lblep_thu.Location = New System.Drawing.Point(111, 68)
        Me.Lblep_thu.Name = "Lblep_thu"
        Me.Lblep_thu.Size = New System.Drawing.Size(107, 13)
        Me.Lblep_thu.TabIndex = 240
        Me.Lblep_thu.Text = "Epaisseur haute thu :"
        '
        'RbtnNonRaidie
        '
        Me.RbtnNonRaidie.AutoSize = True
        Me.RbtnNonRaidie.Location = New System.Drawing.Point(6, 19)
        Me.RbtnNonRaidie.Name = "RbtnNonRaidie"
        Me.RbtnNonRaidie.Size = New System.Drawing.Size(136, 17)
        Me.RbtnNonRaidie.TabIndex = 1
        Me.RbtnNonRaidie.Text = "Poteau sans raidisseurs"
        Me.RbtnNonRaidie.UseVisualStyleBackColor = True
        '
        'RbtnRaidie
        '
        Me.RbtnRaidie.AutoSize = True
        Me.RbtnRaidie.Location = New System.Drawing.Point(6, 42)
        Me.RbtnRaidie.Name = "RbtnRaidie"
        Me.RbtnRaidie.Size = New System.Drawing.Size(138, 17)
        Me.RbtnRaidie.TabIndex = 0
        Me.RbtnRaidie.Text = "Poteau avec raidisseurs"
        Me.RbtnRaidie.UseVisualStyleBackColor = True
        '
        'TextacPRS
        '
        Me.TextacPRS.Location = New System.Drawing.Point(50, 235)
        Me.TextacPRS.Name = "TextacPRS"
        Me.TextacPRS.Size = New System.Drawing.Size(64, 20)
        Me.TextacPRS.TabIndex = 198
        Me.TextacPRS.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(120, 238)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 200
        Me.Label14.Text = "(mm)"
        Me.Label14.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(23, 238)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(25, 13)
        Me.Label72.TabIndex = 199
        Me.Label72.Text = "ac :"
        Me.Label72.Visible = False
        '
        'rbtnIPHE
        '
        Me.rbtnIPHE.AutoSize = True
        Me.rbtnIPHE.Location = New System.Drawing.Point(25, 31)
        Me.rbtnIPHE.Name = "rbtnIPHE"
        Me.rbtnIPHE.Size = New System.Drawing.Size(157, 17)
        Me.rbtnIPHE.TabIndex = 197
        Me.rbtnIPHE.Text = "Profilé normalisé  -  Modèle :"
        Me.rbtnIPHE.UseVisualStyleBackColor = True
        '
        'Texttf
        '
        Me.Texttf.Location = New System.Drawing.Point(50, 174)
        Me.Texttf.Name = "Texttf"
        Me.Texttf.Size = New System.Drawing.Size(64, 20)
        Me.Texttf.TabIndex = 178
        Me.Texttf.Visible = False
        '
        'Texttw
        '
        Me.Texttw.Location = New System.Drawing.Point(50, 206)
        Me.Texttw.Name = "Texttw"
        Me.Texttw.Size = New System.Drawing.Size(64, 20)
        Me.Texttw.TabIndex = 181
        Me.Texttw.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(120, 177)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 13)
        Me.Label73.TabIndex = 195
        Me.Label73.Text = "(mm)"
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(120, 209)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(29, 13)
        Me.Label74.TabIndex = 194
        Me.Label74.Text = "(mm)"
        Me.Label74.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(120, 144)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 13)
        Me.Label76.TabIndex = 192
        Me.Label76.Text = "(mm)"
        Me.Label76.Visible = False
        '
        'Textb
        '
        Me.Textb.Location = New System.Drawing.Point(50, 141)
        Me.Textb.Name = "Textb"
        Me.Textb.Size = New System.Drawing.Size(64, 20)
        Me.Textb.TabIndex = 177
        Me.Textb.Visible = False
        '
        'Texth
        '
        Me.Texth.Location = New System.Drawing.Point(50, 108)
        Me.Texth.Name = "Texth"
        Me.Texth.Size = New System.Drawing.Size(64, 20)
        Me.Texth.TabIndex = 176
        Me.Texth.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(120, 111)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(29, 13)
        Me.Label78.TabIndex = 190
        Me.Label78.Text = "(mm)"
        Me.Label78.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(28, 177)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(19, 13)
        Me.Label80.TabIndex = 188
        Me.Label80.Text = "tf :"
        Me.Label80.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(23, 209)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(24, 13)
        Me.Label81.TabIndex = 187
        Me.Label81.Text = "tw :"
        Me.Label81.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(28, 144)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(19, 13)
        Me.Label83.TabIndex = 185
        Me.Label83.Text = "b :"
        Me.Label83.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(28, 111)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(19, 13)
        Me.Label84.TabIndex = 184
        Me.Label84.Text = "h :"
        Me.Label84.Visible = False
        '
        'RbtnPRS
        '
        Me.RbtnPRS.AutoSize = True
        Me.RbtnPRS.Location = New System.Drawing.Point(25, 71)
        Me.RbtnPRS.Name = "RbtnPRS"
        Me.RbtnPRS.Size = New System.Drawing.Size(71, 17)
        Me.RbtnPRS.TabIndex = 175
        Me.RbtnPRS.Text = "PRS en I:"
        Me.RbtnPRS.UseVisualStyleBackColor = True
        Me.RbtnPRS.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(45, 301)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 13)
        Me.Label10.TabIndex = 173
        Me.Label10.Text = "Qualité de l'acier :"
        '
        'CBacierC
        '
        Me.CBacierC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacierC.FormattingEnabled = True
        Me.CBacierC.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacierC.Location = New System.Drawing.Point(143, 298)
        Me.CBacierC.Name = "CBacierC"
        Me.CBacierC.Size = New System.Drawing.Size(130, 21)
        Me.CBacierC.TabIndex = 172
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPE", "HEA", "HEB"})
        Me.CBMod.Location = New System.Drawing.Point(188, 30)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(53, 21)
        Me.CBMod.TabIndex = 157
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = True
        Me.CBDim.Location = New System.Drawing.Point(284, 30)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(63, 21)
        Me.CBDim.TabIndex = 158
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(247, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 159
        Me.Label23.Text = "Type"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(177, 108)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(151, 147)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 183
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'Tb2
        '
        Me.Tb2.Controls.Add(Me.Label143)
        Me.Tb2.Controls.Add(Me.txtAlphaD)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Angle_degre)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Angle)
        Me.Tb2.Controls.Add(Me.txtLjarD)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Jarret_mm)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Jarret)
        Me.Tb2.Controls.Add(Me.txtAlphaG)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Angle_degre)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Angle)
        Me.Tb2.Controls.Add(Me.txtLjarG)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Jarret_mm)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Jarret)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Acier)
        Me.Tb2.Controls.Add(Me.CbAcierPD)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Acier)
        Me.Tb2.Controls.Add(Me.CbAcierPG)
        Me.Tb2.Controls.Add(Me.RbtnRig25)
        Me.Tb2.Controls.Add(Me.RbtnRig8)
        Me.Tb2.Controls.Add(Me.TxtLbD)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Portee_m)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Portee)
        Me.Tb2.Controls.Add(Me.Label75)
        Me.Tb2.Controls.Add(Me.TxtLbG)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Portee_m)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Portee)
        Me.Tb2.Controls.Add(Me.Label6)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD)
        Me.Tb2.Controls.Add(Me.CBModPD)
        Me.Tb2.Controls.Add(Me.CBDimPD)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreD_Type)
        Me.Tb2.Controls.Add(Me.Label5)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG)
        Me.Tb2.Controls.Add(Me.CBModPG)
        Me.Tb2.Controls.Add(Me.CBDimPG)
        Me.Tb2.Controls.Add(Me.LblOng3_PtreG_Type)
        Me.Tb2.Controls.Add(Me.PictureBox2)
        Me.Tb2.Location = New System.Drawing.Point(4, 22)
        Me.Tb2.Name = "Tb2"
        Me.Tb2.Size = New System.Drawing.Size(772, 412)
        Me.Tb2.TabIndex = 4
        Me.Tb2.Text = "Poutres"
        Me.Tb2.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(437, 274)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(308, 42)
        Me.Label143.TabIndex = 240
        Me.Label143.Text = "Pour info, le jarret est constitué par le profilé de traverse dont une longueur a" & _
    " été oxycoupé aux dimensions afin de réaliser le jarret."
        '
        'LblOng3_PtreD_Angle_degre
        '
        Me.LblOng3_PtreD_Angle_degre.AutoSize = True
        Me.LblOng3_PtreD_Angle_degre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Angle_degre.Location = New System.Drawing.Point(203, 185)
        Me.LblOng3_PtreD_Angle_degre.Name = "LblOng3_PtreD_Angle_degre"
        Me.LblOng3_PtreD_Angle_degre.Size = New System.Drawing.Size(17, 13)
        Me.LblOng3_PtreD_Angle_degre.TabIndex = 239
        Me.LblOng3_PtreD_Angle_degre.Text = "(°)"
        '
        'LblOng3_PtreD_Angle
        '
        Me.LblOng3_PtreD_Angle.AutoSize = True
        Me.LblOng3_PtreD_Angle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Angle.Location = New System.Drawing.Point(88, 185)
        Me.LblOng3_PtreD_Angle.Name = "LblOng3_PtreD_Angle"
        Me.LblOng3_PtreD_Angle.Size = New System.Drawing.Size(50, 13)
        Me.LblOng3_PtreD_Angle.TabIndex = 238
        Me.LblOng3_PtreD_Angle.Text = "Angle α :"
        '
        'LblOng3_PtreD_Jarret_mm
        '
        Me.LblOng3_PtreD_Jarret_mm.AutoSize = True
        Me.LblOng3_PtreD_Jarret_mm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Jarret_mm.Location = New System.Drawing.Point(203, 211)
        Me.LblOng3_PtreD_Jarret_mm.Name = "LblOng3_PtreD_Jarret_mm"
        Me.LblOng3_PtreD_Jarret_mm.Size = New System.Drawing.Size(29, 13)
        Me.LblOng3_PtreD_Jarret_mm.TabIndex = 236
        Me.LblOng3_PtreD_Jarret_mm.Text = "(mm)"
        '
        'LblOng3_PtreD_Jarret
        '
        Me.LblOng3_PtreD_Jarret.AutoSize = True
        Me.LblOng3_PtreD_Jarret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Jarret.Location = New System.Drawing.Point(54, 211)
        Me.LblOng3_PtreD_Jarret.Name = "LblOng3_PtreD_Jarret"
        Me.LblOng3_PtreD_Jarret.Size = New System.Drawing.Size(84, 13)
        Me.LblOng3_PtreD_Jarret.TabIndex = 235
        Me.LblOng3_PtreD_Jarret.Text = "Longueur jarret :"
        '
        'LblOng3_PtreG_Angle_degre
        '
        Me.LblOng3_PtreG_Angle_degre.AutoSize = True
        Me.LblOng3_PtreG_Angle_degre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Angle_degre.Location = New System.Drawing.Point(203, 70)
        Me.LblOng3_PtreG_Angle_degre.Name = "LblOng3_PtreG_Angle_degre"
        Me.LblOng3_PtreG_Angle_degre.Size = New System.Drawing.Size(17, 13)
        Me.LblOng3_PtreG_Angle_degre.TabIndex = 233
        Me.LblOng3_PtreG_Angle_degre.Text = "(°)"
        '
        'LblOng3_PtreG_Angle
        '
        Me.LblOng3_PtreG_Angle.AutoSize = True
        Me.LblOng3_PtreG_Angle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Angle.Location = New System.Drawing.Point(88, 70)
        Me.LblOng3_PtreG_Angle.Name = "LblOng3_PtreG_Angle"
        Me.LblOng3_PtreG_Angle.Size = New System.Drawing.Size(50, 13)
        Me.LblOng3_PtreG_Angle.TabIndex = 232
        Me.LblOng3_PtreG_Angle.Text = "Angle α :"
        '
        'LblOng3_PtreG_Jarret_mm
        '
        Me.LblOng3_PtreG_Jarret_mm.AutoSize = True
        Me.LblOng3_PtreG_Jarret_mm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Jarret_mm.Location = New System.Drawing.Point(203, 96)
        Me.LblOng3_PtreG_Jarret_mm.Name = "LblOng3_PtreG_Jarret_mm"
        Me.LblOng3_PtreG_Jarret_mm.Size = New System.Drawing.Size(29, 13)
        Me.LblOng3_PtreG_Jarret_mm.TabIndex = 230
        Me.LblOng3_PtreG_Jarret_mm.Text = "(mm)"
        '
        'LblOng3_PtreG_Jarret
        '
        Me.LblOng3_PtreG_Jarret.AutoSize = True
        Me.LblOng3_PtreG_Jarret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Jarret.Location = New System.Drawing.Point(54, 96)
        Me.LblOng3_PtreG_Jarret.Name = "LblOng3_PtreG_Jarret"
        Me.LblOng3_PtreG_Jarret.Size = New System.Drawing.Size(84, 13)
        Me.LblOng3_PtreG_Jarret.TabIndex = 229
        Me.LblOng3_PtreG_Jarret.Text = "Longueur jarret :"
        '
        'LblOng3_PtreD_Acier
        '
        Me.LblOng3_PtreD_Acier.AutoSize = True
        Me.LblOng3_PtreD_Acier.Location = New System.Drawing.Point(47, 158)
        Me.LblOng3_PtreD_Acier.Name = "LblOng3_PtreD_Acier"
        Me.LblOng3_PtreD_Acier.Size = New System.Drawing.Size(91, 13)
        Me.LblOng3_PtreD_Acier.TabIndex = 226
        Me.LblOng3_PtreD_Acier.Text = "Qualité de l'acier :"
        '
        'CbAcierPD
        '
        Me.CbAcierPD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierPD.FormattingEnabled = True
        Me.CbAcierPD.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CbAcierPD.Location = New System.Drawing.Point(144, 155)
        Me.CbAcierPD.Name = "CbAcierPD"
        Me.CbAcierPD.Size = New System.Drawing.Size(159, 21)
        Me.CbAcierPD.TabIndex = 17
        '
        'LblOng3_PtreG_Acier
        '
        Me.LblOng3_PtreG_Acier.AutoSize = True
        Me.LblOng3_PtreG_Acier.Location = New System.Drawing.Point(47, 43)
        Me.LblOng3_PtreG_Acier.Name = "LblOng3_PtreG_Acier"
        Me.LblOng3_PtreG_Acier.Size = New System.Drawing.Size(91, 13)
        Me.LblOng3_PtreG_Acier.TabIndex = 224
        Me.LblOng3_PtreG_Acier.Text = "Qualité de l'acier :"
        '
        'CbAcierPG
        '
        Me.CbAcierPG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierPG.FormattingEnabled = True
        Me.CbAcierPG.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CbAcierPG.Location = New System.Drawing.Point(144, 40)
        Me.CbAcierPG.Name = "CbAcierPG"
        Me.CbAcierPG.Size = New System.Drawing.Size(159, 21)
        Me.CbAcierPG.TabIndex = 12
        '
        'RbtnRig25
        '
        Me.RbtnRig25.AutoSize = True
        Me.RbtnRig25.Location = New System.Drawing.Point(57, 379)
        Me.RbtnRig25.Name = "RbtnRig25"
        Me.RbtnRig25.Size = New System.Drawing.Size(244, 17)
        Me.RbtnRig25.TabIndex = 23
        Me.RbtnRig25.TabStop = True
        Me.RbtnRig25.Text = "Poutre appartenant à un autre type d' ossature"
        Me.RbtnRig25.UseVisualStyleBackColor = True
        '
        'RbtnRig8
        '
        Me.RbtnRig8.AutoSize = True
        Me.RbtnRig8.Location = New System.Drawing.Point(57, 343)
        Me.RbtnRig8.Name = "RbtnRig8"
        Me.RbtnRig8.Size = New System.Drawing.Size(585, 17)
        Me.RbtnRig8.TabIndex = 22
        Me.RbtnRig8.TabStop = True
        Me.RbtnRig8.Text = "Poutre appartenant à une ossature où le système de contreventement réduit le dépla" & _
    "cement horizontal d'au moins 80%."
        Me.RbtnRig8.UseVisualStyleBackColor = True
        '
        'TxtLbD
        '
        Me.TxtLbD.Location = New System.Drawing.Point(313, 311)
        Me.TxtLbD.Name = "TxtLbD"
        Me.TxtLbD.Size = New System.Drawing.Size(64, 20)
        Me.TxtLbD.TabIndex = 21
        '
        'LblOng3_PtreD_Portee_m
        '
        Me.LblOng3_PtreD_Portee_m.AutoSize = True
        Me.LblOng3_PtreD_Portee_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Portee_m.Location = New System.Drawing.Point(383, 314)
        Me.LblOng3_PtreD_Portee_m.Name = "LblOng3_PtreD_Portee_m"
        Me.LblOng3_PtreD_Portee_m.Size = New System.Drawing.Size(21, 13)
        Me.LblOng3_PtreD_Portee_m.TabIndex = 220
        Me.LblOng3_PtreD_Portee_m.Text = "(m)"
        '
        'LblOng3_PtreD_Portee
        '
        Me.LblOng3_PtreD_Portee.AutoSize = True
        Me.LblOng3_PtreD_Portee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreD_Portee.Location = New System.Drawing.Point(56, 314)
        Me.LblOng3_PtreD_Portee.Name = "LblOng3_PtreD_Portee"
        Me.LblOng3_PtreD_Portee.Size = New System.Drawing.Size(237, 13)
        Me.LblOng3_PtreD_Portee.TabIndex = 219
        Me.LblOng3_PtreD_Portee.Text = "Portée de la poutre droite (entraxe des poteaux) :"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(14, 256)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(229, 13)
        Me.Label75.TabIndex = 217
        Me.Label75.Text = "Détermination des limites de rigidité (facultatif)  :"
        '
        'TxtLbG
        '
        Me.TxtLbG.Location = New System.Drawing.Point(313, 286)
        Me.TxtLbG.Name = "TxtLbG"
        Me.TxtLbG.Size = New System.Drawing.Size(64, 20)
        Me.TxtLbG.TabIndex = 20
        '
        'LblOng3_PtreG_Portee_m
        '
        Me.LblOng3_PtreG_Portee_m.AutoSize = True
        Me.LblOng3_PtreG_Portee_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Portee_m.Location = New System.Drawing.Point(383, 289)
        Me.LblOng3_PtreG_Portee_m.Name = "LblOng3_PtreG_Portee_m"
        Me.LblOng3_PtreG_Portee_m.Size = New System.Drawing.Size(21, 13)
        Me.LblOng3_PtreG_Portee_m.TabIndex = 216
        Me.LblOng3_PtreG_Portee_m.Text = "(m)"
        '
        'LblOng3_PtreG_Portee
        '
        Me.LblOng3_PtreG_Portee.AutoSize = True
        Me.LblOng3_PtreG_Portee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOng3_PtreG_Portee.Location = New System.Drawing.Point(56, 289)
        Me.LblOng3_PtreG_Portee.Name = "LblOng3_PtreG_Portee"
        Me.LblOng3_PtreG_Portee.Size = New System.Drawing.Size(247, 13)
        Me.LblOng3_PtreG_Portee.TabIndex = 215
        Me.LblOng3_PtreG_Portee.Text = "Portée de la poutre gauche (entraxe des poteaux) :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(437, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 15)
        Me.Label6.TabIndex = 211
        Me.Label6.Text = "Nota :"
        '
        'LblOng3_PtreD
        '
        Me.LblOng3_PtreD.AutoSize = True
        Me.LblOng3_PtreD.Location = New System.Drawing.Point(24, 131)
        Me.LblOng3_PtreD.Name = "LblOng3_PtreD"
        Me.LblOng3_PtreD.Size = New System.Drawing.Size(114, 13)
        Me.LblOng3_PtreD.TabIndex = 210
        Me.LblOng3_PtreD.Text = "Poutre droite - Profilé  :"
        '
        'CBModPD
        '
        Me.CBModPD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBModPD.FormattingEnabled = True
        Me.CBModPD.Items.AddRange(New Object() {"", "IPE", "HEA", "HEB"})
        Me.CBModPD.Location = New System.Drawing.Point(144, 128)
        Me.CBModPD.Name = "CBModPD"
        Me.CBModPD.Size = New System.Drawing.Size(53, 21)
        Me.CBModPD.TabIndex = 15
        '
        'CBDimPD
        '
        Me.CBDimPD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDimPD.FormattingEnabled = True
        Me.CBDimPD.Location = New System.Drawing.Point(240, 128)
        Me.CBDimPD.Name = "CBDimPD"
        Me.CBDimPD.Size = New System.Drawing.Size(63, 21)
        Me.CBDimPD.TabIndex = 16
        '
        'LblOng3_PtreD_Type
        '
        Me.LblOng3_PtreD_Type.AutoSize = True
        Me.LblOng3_PtreD_Type.Location = New System.Drawing.Point(203, 131)
        Me.LblOng3_PtreD_Type.Name = "LblOng3_PtreD_Type"
        Me.LblOng3_PtreD_Type.Size = New System.Drawing.Size(31, 13)
        Me.LblOng3_PtreD_Type.TabIndex = 209
        Me.LblOng3_PtreD_Type.Text = "Type"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(437, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(308, 62)
        Me.Label5.TabIndex = 204
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'LblOng3_PtreG
        '
        Me.LblOng3_PtreG.AutoSize = True
        Me.LblOng3_PtreG.Location = New System.Drawing.Point(14, 16)
        Me.LblOng3_PtreG.Name = "LblOng3_PtreG"
        Me.LblOng3_PtreG.Size = New System.Drawing.Size(124, 13)
        Me.LblOng3_PtreG.TabIndex = 203
        Me.LblOng3_PtreG.Text = "Poutre gauche - Profilé  :"
        '
        'CBModPG
        '
        Me.CBModPG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBModPG.FormattingEnabled = True
        Me.CBModPG.Items.AddRange(New Object() {"", "IPE", "HEA", "HEB"})
        Me.CBModPG.Location = New System.Drawing.Point(144, 13)
        Me.CBModPG.Name = "CBModPG"
        Me.CBModPG.Size = New System.Drawing.Size(53, 21)
        Me.CBModPG.TabIndex = 10
        '
        'CBDimPG
        '
        Me.CBDimPG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDimPG.FormattingEnabled = True
        Me.CBDimPG.Location = New System.Drawing.Point(240, 13)
        Me.CBDimPG.Name = "CBDimPG"
        Me.CBDimPG.Size = New System.Drawing.Size(63, 21)
        Me.CBDimPG.TabIndex = 11
        '
        'LblOng3_PtreG_Type
        '
        Me.LblOng3_PtreG_Type.AutoSize = True
        Me.LblOng3_PtreG_Type.Location = New System.Drawing.Point(203, 16)
        Me.LblOng3_PtreG_Type.Name = "LblOng3_PtreG_Type"
        Me.LblOng3_PtreG_Type.Size = New System.Drawing.Size(31, 13)
        Me.LblOng3_PtreG_Type.TabIndex = 202
        Me.LblOng3_PtreG_Type.Text = "Type"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(440, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(305, 154)
        Me.PictureBox2.TabIndex = 227
        Me.PictureBox2.TabStop = False
        '
        'Tb3
        '
        Me.Tb3.Controls.Add(Me.chkbPlatIdent)
        Me.Tb3.Controls.Add(Me.CBacierS)
        Me.Tb3.Controls.Add(Me.Label11)
        Me.Tb3.Controls.Add(Me.GbPlatD)
        Me.Tb3.Controls.Add(Me.GbPlatG)
        Me.Tb3.Controls.Add(Me.PictureBox5)
        Me.Tb3.Location = New System.Drawing.Point(4, 22)
        Me.Tb3.Name = "Tb3"
        Me.Tb3.Size = New System.Drawing.Size(772, 412)
        Me.Tb3.TabIndex = 5
        Me.Tb3.Text = "Platines"
        Me.Tb3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(528, 354)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 174
        Me.Label11.Text = "Soudures platine:"
        '
        'GbPlatD
        '
        Me.GbPlatD.Controls.Add(Me.chkbSoudAutoD)
        Me.GbPlatD.Controls.Add(Me.Label122)
        Me.GbPlatD.Controls.Add(Me.txtabStD)
        Me.GbPlatD.Controls.Add(Me.Label123)
        Me.GbPlatD.Controls.Add(Me.Label124)
        Me.GbPlatD.Controls.Add(Me.txtabScD)
        Me.GbPlatD.Controls.Add(Me.Label125)
        Me.GbPlatD.Controls.Add(Me.Label126)
        Me.GbPlatD.Controls.Add(Me.txtabwD)
        Me.GbPlatD.Controls.Add(Me.Label127)
        Me.GbPlatD.Controls.Add(Me.Label103)
        Me.GbPlatD.Controls.Add(Me.cbacierPlD)
        Me.GbPlatD.Controls.Add(Me.txttpD)
        Me.GbPlatD.Controls.Add(Me.txtbpD)
        Me.GbPlatD.Controls.Add(Me.Label89)
        Me.GbPlatD.Controls.Add(Me.txtHpD)
        Me.GbPlatD.Controls.Add(Me.Label90)
        Me.GbPlatD.Controls.Add(Me.Label91)
        Me.GbPlatD.Controls.Add(Me.txtEpdD)
        Me.GbPlatD.Controls.Add(Me.Label92)
        Me.GbPlatD.Controls.Add(Me.Label93)
        Me.GbPlatD.Controls.Add(Me.txtEpuD)
        Me.GbPlatD.Controls.Add(Me.Label94)
        Me.GbPlatD.Controls.Add(Me.Label95)
        Me.GbPlatD.Controls.Add(Me.Label96)
        Me.GbPlatD.Controls.Add(Me.Label97)
        Me.GbPlatD.Controls.Add(Me.Label98)
        Me.GbPlatD.Location = New System.Drawing.Point(16, 216)
        Me.GbPlatD.Name = "GbPlatD"
        Me.GbPlatD.Size = New System.Drawing.Size(474, 193)
        Me.GbPlatD.TabIndex = 2
        Me.GbPlatD.TabStop = False
        Me.GbPlatD.Text = "Platine droite :"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(434, 27)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(29, 13)
        Me.Label122.TabIndex = 248
        Me.Label122.Text = "(mm)"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(234, 27)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(135, 13)
        Me.Label123.TabIndex = 247
        Me.Label123.Text = "Gorge soudure semelle sup"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(434, 82)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(29, 13)
        Me.Label124.TabIndex = 246
        Me.Label124.Text = "(mm)"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(269, 56)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(100, 13)
        Me.Label125.TabIndex = 245
        Me.Label125.Text = "Gorge soudure âme"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(434, 56)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(29, 13)
        Me.Label126.TabIndex = 244
        Me.Label126.Text = "(mm)"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(240, 82)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(129, 13)
        Me.Label127.TabIndex = 243
        Me.Label127.Text = "Gorge soudure semelle inf"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(13, 167)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(91, 13)
        Me.Label103.TabIndex = 231
        Me.Label103.Text = "Qualité de l'acier :"
        '
        'cbacierPlD
        '
        Me.cbacierPlD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbacierPlD.FormattingEnabled = True
        Me.cbacierPlD.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.cbacierPlD.Location = New System.Drawing.Point(123, 164)
        Me.cbacierPlD.Name = "cbacierPlD"
        Me.cbacierPlD.Size = New System.Drawing.Size(130, 21)
        Me.cbacierPlD.TabIndex = 211
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(182, 26)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(29, 13)
        Me.Label89.TabIndex = 227
        Me.Label89.Text = "(mm)"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(44, 26)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(60, 13)
        Me.Label90.TabIndex = 225
        Me.Label90.Text = "Hauteur hp"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(182, 141)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(29, 13)
        Me.Label91.TabIndex = 224
        Me.Label91.Text = "(mm)"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(10, 141)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(94, 13)
        Me.Label92.TabIndex = 222
        Me.Label92.Text = "Décalage bas epd"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(182, 115)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 13)
        Me.Label93.TabIndex = 221
        Me.Label93.Text = "(mm)"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 115)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(98, 13)
        Me.Label94.TabIndex = 219
        Me.Label94.Text = "Décalage haut epu"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(182, 81)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(29, 13)
        Me.Label95.TabIndex = 218
        Me.Label95.Text = "(mm)"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(39, 81)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(65, 13)
        Me.Label96.TabIndex = 216
        Me.Label96.Text = "Epaisseur tp"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(182, 55)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 13)
        Me.Label97.TabIndex = 215
        Me.Label97.Text = "(mm)"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(46, 55)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(58, 13)
        Me.Label98.TabIndex = 213
        Me.Label98.Text = "Largeur bp"
        '
        'GbPlatG
        '
        Me.GbPlatG.Controls.Add(Me.chkbSoudAutoG)
        Me.GbPlatG.Controls.Add(Me.Label116)
        Me.GbPlatG.Controls.Add(Me.txtabStG)
        Me.GbPlatG.Controls.Add(Me.Label117)
        Me.GbPlatG.Controls.Add(Me.Label118)
        Me.GbPlatG.Controls.Add(Me.txtabScG)
        Me.GbPlatG.Controls.Add(Me.Label119)
        Me.GbPlatG.Controls.Add(Me.Label120)
        Me.GbPlatG.Controls.Add(Me.txtabwG)
        Me.GbPlatG.Controls.Add(Me.Label121)
        Me.GbPlatG.Controls.Add(Me.Label102)
        Me.GbPlatG.Controls.Add(Me.cbacierPlG)
        Me.GbPlatG.Controls.Add(Me.Label87)
        Me.GbPlatG.Controls.Add(Me.txtHpg)
        Me.GbPlatG.Controls.Add(Me.Label88)
        Me.GbPlatG.Controls.Add(Me.Label24)
        Me.GbPlatG.Controls.Add(Me.txtEpdG)
        Me.GbPlatG.Controls.Add(Me.Label71)
        Me.GbPlatG.Controls.Add(Me.Label85)
        Me.GbPlatG.Controls.Add(Me.txtEpuG)
        Me.GbPlatG.Controls.Add(Me.Label86)
        Me.GbPlatG.Controls.Add(Me.Label53)
        Me.GbPlatG.Controls.Add(Me.TxttpG)
        Me.GbPlatG.Controls.Add(Me.Label54)
        Me.GbPlatG.Controls.Add(Me.Label33)
        Me.GbPlatG.Controls.Add(Me.txtbpG)
        Me.GbPlatG.Controls.Add(Me.Label12)
        Me.GbPlatG.Location = New System.Drawing.Point(16, 15)
        Me.GbPlatG.Name = "GbPlatG"
        Me.GbPlatG.Size = New System.Drawing.Size(474, 195)
        Me.GbPlatG.TabIndex = 0
        Me.GbPlatG.TabStop = False
        Me.GbPlatG.Text = "Platine gauche :"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(425, 27)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(29, 13)
        Me.Label116.TabIndex = 238
        Me.Label116.Text = "(mm)"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(225, 27)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(135, 13)
        Me.Label117.TabIndex = 237
        Me.Label117.Text = "Gorge soudure semelle sup"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(425, 82)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(29, 13)
        Me.Label118.TabIndex = 236
        Me.Label118.Text = "(mm)"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(260, 56)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 13)
        Me.Label119.TabIndex = 235
        Me.Label119.Text = "Gorge soudure âme"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(425, 56)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(29, 13)
        Me.Label120.TabIndex = 234
        Me.Label120.Text = "(mm)"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(231, 82)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(129, 13)
        Me.Label121.TabIndex = 233
        Me.Label121.Text = "Gorge soudure semelle inf"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(13, 168)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(91, 13)
        Me.Label102.TabIndex = 229
        Me.Label102.Text = "Qualité de l'acier :"
        '
        'cbacierPlG
        '
        Me.cbacierPlG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbacierPlG.FormattingEnabled = True
        Me.cbacierPlG.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.cbacierPlG.Location = New System.Drawing.Point(123, 165)
        Me.cbacierPlG.Name = "cbacierPlG"
        Me.cbacierPlG.Size = New System.Drawing.Size(130, 21)
        Me.cbacierPlG.TabIndex = 205
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(182, 27)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 13)
        Me.Label87.TabIndex = 227
        Me.Label87.Text = "(mm)"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(44, 27)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(60, 13)
        Me.Label88.TabIndex = 225
        Me.Label88.Text = "Hauteur hp"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(182, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 224
        Me.Label24.Text = "(mm)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(10, 142)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(94, 13)
        Me.Label71.TabIndex = 222
        Me.Label71.Text = "Décalage bas epd"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(182, 116)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 13)
        Me.Label85.TabIndex = 221
        Me.Label85.Text = "(mm)"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 116)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(98, 13)
        Me.Label86.TabIndex = 219
        Me.Label86.Text = "Décalage haut epu"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(182, 82)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 13)
        Me.Label53.TabIndex = 218
        Me.Label53.Text = "(mm)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(39, 82)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 13)
        Me.Label54.TabIndex = 216
        Me.Label54.Text = "Epaisseur tp"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(182, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 13)
        Me.Label33.TabIndex = 215
        Me.Label33.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(46, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 213
        Me.Label12.Text = "Largeur bp"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Platine
        Me.PictureBox5.Location = New System.Drawing.Point(514, 30)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(239, 285)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'Tb4
        '
        Me.Tb4.Controls.Add(Me.Label35)
        Me.Tb4.Controls.Add(Me.GbDc)
        Me.Tb4.Controls.Add(Me.ChkbBoulPlatIdent)
        Me.Tb4.Controls.Add(Me.GbBoulPlatD)
        Me.Tb4.Controls.Add(Me.GbBoulPlatG)
        Me.Tb4.Controls.Add(Me.pbPlat)
        Me.Tb4.Location = New System.Drawing.Point(4, 22)
        Me.Tb4.Name = "Tb4"
        Me.Tb4.Padding = New System.Windows.Forms.Padding(3)
        Me.Tb4.Size = New System.Drawing.Size(772, 412)
        Me.Tb4.TabIndex = 0
        Me.Tb4.Text = "Boulons"
        Me.Tb4.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(525, 323)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(216, 41)
        Me.Label35.TabIndex = 236
        Me.Label35.Text = "Nota: les percements doivent être placés de manière symétrique dans le sens de la " & _
    "largeur de la platine."
        '
        'GbDc
        '
        Me.GbDc.Controls.Add(Me.txtMu)
        Me.GbDc.Controls.Add(Me.Label142)
        Me.GbDc.Controls.Add(Me.txtKs)
        Me.GbDc.Controls.Add(Me.Label141)
        Me.GbDc.Location = New System.Drawing.Point(555, 211)
        Me.GbDc.Name = "GbDc"
        Me.GbDc.Size = New System.Drawing.Size(156, 100)
        Me.GbDc.TabIndex = 203
        Me.GbDc.TabStop = False
        Me.GbDc.Text = "Dispositions constructives"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(26, 68)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(13, 13)
        Me.Label142.TabIndex = 231
        Me.Label142.Text = "µ"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(26, 32)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(19, 13)
        Me.Label141.TabIndex = 228
        Me.Label141.Text = "Ks"
        '
        'GbBoulPlatD
        '
        Me.GbBoulPlatD.Controls.Add(Me.btnDVG2Moins)
        Me.GbBoulPlatD.Controls.Add(Me.btnDVG2Plus)
        Me.GbBoulPlatD.Controls.Add(Me.DVG2)
        Me.GbBoulPlatD.Controls.Add(Me.Label9)
        Me.GbBoulPlatD.Controls.Add(Me.Label30)
        Me.GbBoulPlatD.Controls.Add(Me.CbBoulonD)
        Me.GbBoulPlatD.Controls.Add(Me.CbClasseD)
        Me.GbBoulPlatD.Controls.Add(Me.Label41)
        Me.GbBoulPlatD.Controls.Add(Me.txte2D)
        Me.GbBoulPlatD.Controls.Add(Me.Label42)
        Me.GbBoulPlatD.Controls.Add(Me.Label43)
        Me.GbBoulPlatD.Controls.Add(Me.txte1D)
        Me.GbBoulPlatD.Controls.Add(Me.Label44)
        Me.GbBoulPlatD.Location = New System.Drawing.Point(269, 15)
        Me.GbBoulPlatD.Name = "GbBoulPlatD"
        Me.GbBoulPlatD.Size = New System.Drawing.Size(218, 349)
        Me.GbBoulPlatD.TabIndex = 200
        Me.GbBoulPlatD.TabStop = False
        Me.GbBoulPlatD.Text = "Percements et boulons platine droite"
        '
        'btnDVG2Moins
        '
        Me.btnDVG2Moins.Location = New System.Drawing.Point(137, 317)
        Me.btnDVG2Moins.Name = "btnDVG2Moins"
        Me.btnDVG2Moins.Size = New System.Drawing.Size(75, 23)
        Me.btnDVG2Moins.TabIndex = 239
        Me.btnDVG2Moins.Text = "Supprimer"
        Me.btnDVG2Moins.UseVisualStyleBackColor = True
        '
        'btnDVG2Plus
        '
        Me.btnDVG2Plus.Location = New System.Drawing.Point(12, 317)
        Me.btnDVG2Plus.Name = "btnDVG2Plus"
        Me.btnDVG2Plus.Size = New System.Drawing.Size(75, 23)
        Me.btnDVG2Plus.TabIndex = 238
        Me.btnDVG2Plus.Text = "Ajouter"
        Me.btnDVG2Plus.UseVisualStyleBackColor = True
        '
        'DVG2
        '
        Me.DVG2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DVG2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1, Me.C2})
        Me.DVG2.Location = New System.Drawing.Point(12, 136)
        Me.DVG2.Name = "DVG2"
        Me.DVG2.RowHeadersWidth = 40
        Me.DVG2.Size = New System.Drawing.Size(166, 147)
        Me.DVG2.TabIndex = 229
        '
        'C1
        '
        Me.C1.HeaderText = "Pas"
        Me.C1.Name = "C1"
        Me.C1.ReadOnly = True
        Me.C1.Width = 30
        '
        'C2
        '
        Me.C2.HeaderText = "Distance (mm)"
        Me.C2.Name = "C2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 13)
        Me.Label9.TabIndex = 236
        Me.Label9.Text = "Qualité des boulons  :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(9, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(118, 13)
        Me.Label30.TabIndex = 235
        Me.Label30.Text = "Diamètre des boulons  :"
        '
        'CbBoulonD
        '
        Me.CbBoulonD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBoulonD.FormattingEnabled = True
        Me.CbBoulonD.Items.AddRange(New Object() {"M 12", "M 14", "M 16", "M 18", "M 20", "M 22", "M 24", "M 27", "M 30"})
        Me.CbBoulonD.Location = New System.Drawing.Point(149, 19)
        Me.CbBoulonD.Name = "CbBoulonD"
        Me.CbBoulonD.Size = New System.Drawing.Size(63, 21)
        Me.CbBoulonD.TabIndex = 225
        '
        'CbClasseD
        '
        Me.CbClasseD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbClasseD.FormattingEnabled = True
        Me.CbClasseD.Items.AddRange(New Object() {"4.6", "4.8", "5.6", "5.8", "6.8", "HR 8.8", "HR 10.9"})
        Me.CbClasseD.Location = New System.Drawing.Point(149, 46)
        Me.CbClasseD.Name = "CbClasseD"
        Me.CbClasseD.Size = New System.Drawing.Size(63, 21)
        Me.CbClasseD.TabIndex = 226
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(103, 113)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 13)
        Me.Label41.TabIndex = 214
        Me.Label41.Text = "(mm)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(24, 113)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 212
        Me.Label42.Text = "e2"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(104, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 13)
        Me.Label43.TabIndex = 211
        Me.Label43.Text = "(mm)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(26, 87)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 209
        Me.Label44.Text = "e1"
        '
        'GbBoulPlatG
        '
        Me.GbBoulPlatG.Controls.Add(Me.btnDVG1Moins)
        Me.GbBoulPlatG.Controls.Add(Me.btnDVG1Plus)
        Me.GbBoulPlatG.Controls.Add(Me.DVG1)
        Me.GbBoulPlatG.Controls.Add(Me.Label2)
        Me.GbBoulPlatG.Controls.Add(Me.Label29)
        Me.GbBoulPlatG.Controls.Add(Me.CbBoulonG)
        Me.GbBoulPlatG.Controls.Add(Me.CbClasseG)
        Me.GbBoulPlatG.Controls.Add(Me.Label36)
        Me.GbBoulPlatG.Controls.Add(Me.txte2G)
        Me.GbBoulPlatG.Controls.Add(Me.Label37)
        Me.GbBoulPlatG.Controls.Add(Me.Label38)
        Me.GbBoulPlatG.Controls.Add(Me.txte1G)
        Me.GbBoulPlatG.Controls.Add(Me.Label39)
        Me.GbBoulPlatG.Location = New System.Drawing.Point(6, 15)
        Me.GbBoulPlatG.Name = "GbBoulPlatG"
        Me.GbBoulPlatG.Size = New System.Drawing.Size(218, 349)
        Me.GbBoulPlatG.TabIndex = 199
        Me.GbBoulPlatG.TabStop = False
        Me.GbBoulPlatG.Text = "Percements et boulons platine gauche"
        '
        'btnDVG1Moins
        '
        Me.btnDVG1Moins.Location = New System.Drawing.Point(137, 317)
        Me.btnDVG1Moins.Name = "btnDVG1Moins"
        Me.btnDVG1Moins.Size = New System.Drawing.Size(75, 23)
        Me.btnDVG1Moins.TabIndex = 239
        Me.btnDVG1Moins.Text = "Supprimer"
        Me.btnDVG1Moins.UseVisualStyleBackColor = True
        '
        'btnDVG1Plus
        '
        Me.btnDVG1Plus.Location = New System.Drawing.Point(12, 317)
        Me.btnDVG1Plus.Name = "btnDVG1Plus"
        Me.btnDVG1Plus.Size = New System.Drawing.Size(75, 23)
        Me.btnDVG1Plus.TabIndex = 238
        Me.btnDVG1Plus.Text = "Ajouter"
        Me.btnDVG1Plus.UseVisualStyleBackColor = True
        '
        'DVG1
        '
        Me.DVG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DVG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DVG1.Location = New System.Drawing.Point(12, 136)
        Me.DVG1.Name = "DVG1"
        Me.DVG1.RowHeadersWidth = 40
        Me.DVG1.Size = New System.Drawing.Size(142, 147)
        Me.DVG1.TabIndex = 224
        '
        'Column1
        '
        Me.Column1.HeaderText = "Distance (mm)"
        Me.Column1.Name = "Column1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Qualité des boulons  :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(118, 13)
        Me.Label29.TabIndex = 235
        Me.Label29.Text = "Diamètre des boulons  :"
        '
        'CbBoulonG
        '
        Me.CbBoulonG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBoulonG.FormattingEnabled = True
        Me.CbBoulonG.Items.AddRange(New Object() {"M 12", "M 14", "M 16", "M 18", "M 20", "M 22", "M 24", "M 27", "M 30"})
        Me.CbBoulonG.Location = New System.Drawing.Point(149, 19)
        Me.CbBoulonG.Name = "CbBoulonG"
        Me.CbBoulonG.Size = New System.Drawing.Size(63, 21)
        Me.CbBoulonG.TabIndex = 220
        '
        'CbClasseG
        '
        Me.CbClasseG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbClasseG.FormattingEnabled = True
        Me.CbClasseG.Items.AddRange(New Object() {"4.6", "4.8", "5.6", "5.8", "6.8", "HR 8.8", "HR 10.9"})
        Me.CbClasseG.Location = New System.Drawing.Point(149, 46)
        Me.CbClasseG.Name = "CbClasseG"
        Me.CbClasseG.Size = New System.Drawing.Size(63, 21)
        Me.CbClasseG.TabIndex = 221
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(103, 113)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 13)
        Me.Label36.TabIndex = 214
        Me.Label36.Text = "(mm)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(24, 113)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 212
        Me.Label37.Text = "e2"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(104, 87)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 13)
        Me.Label38.TabIndex = 211
        Me.Label38.Text = "(mm)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(26, 87)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 13)
        Me.Label39.TabIndex = 209
        Me.Label39.Text = "e1"
        '
        'pbPlat
        '
        Me.pbPlat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbPlat.Image = CType(resources.GetObject("pbPlat.Image"), System.Drawing.Image)
        Me.pbPlat.Location = New System.Drawing.Point(555, 15)
        Me.pbPlat.Name = "pbPlat"
        Me.pbPlat.Size = New System.Drawing.Size(156, 184)
        Me.pbPlat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbPlat.TabIndex = 201
        Me.pbPlat.TabStop = False
        '
        'Tb5
        '
        Me.Tb5.Controls.Add(Me.LblEffortELS)
        Me.Tb5.Controls.Add(Me.txtVb2S)
        Me.Tb5.Controls.Add(Me.lblVb2S_dan)
        Me.Tb5.Controls.Add(Me.lblVb2S)
        Me.Tb5.Controls.Add(Me.lblNb2S)
        Me.Tb5.Controls.Add(Me.txtNb2S)
        Me.Tb5.Controls.Add(Me.lblNb2S_dan)
        Me.Tb5.Controls.Add(Me.lblPotGaucheELS)
        Me.Tb5.Controls.Add(Me.lblPotGaucheELU)
        Me.Tb5.Controls.Add(Me.txtVb1S)
        Me.Tb5.Controls.Add(Me.LblVb1S_dan)
        Me.Tb5.Controls.Add(Me.LblVb1S)
        Me.Tb5.Controls.Add(Me.LblNb1S)
        Me.Tb5.Controls.Add(Me.txtNb1S)
        Me.Tb5.Controls.Add(Me.LblNb1S_Dan)
        Me.Tb5.Controls.Add(Me.lblPotDroitELS)
        Me.Tb5.Controls.Add(Me.lblPotDroitELU)
        Me.Tb5.Controls.Add(Me.Label48)
        Me.Tb5.Controls.Add(Me.lblMc1)
        Me.Tb5.Controls.Add(Me.TxtMc2)
        Me.Tb5.Controls.Add(Me.TxtMc1)
        Me.Tb5.Controls.Add(Me.lblMc1_dan)
        Me.Tb5.Controls.Add(Me.LblMc2_dan)
        Me.Tb5.Controls.Add(Me.LblMc2)
        Me.Tb5.Controls.Add(Me.lblNc1)
        Me.Tb5.Controls.Add(Me.TxtNc2)
        Me.Tb5.Controls.Add(Me.TxtNc1)
        Me.Tb5.Controls.Add(Me.lblNc1_dan)
        Me.Tb5.Controls.Add(Me.LblNc2_dan)
        Me.Tb5.Controls.Add(Me.LblNc2)
        Me.Tb5.Controls.Add(Me.lblPotInf)
        Me.Tb5.Controls.Add(Me.lblPotSup)
        Me.Tb5.Controls.Add(Me.TxtVb1)
        Me.Tb5.Controls.Add(Me.LblVb1_dan)
        Me.Tb5.Controls.Add(Me.LblVb1)
        Me.Tb5.Controls.Add(Me.TxtVb2)
        Me.Tb5.Controls.Add(Me.lblVb2_dan)
        Me.Tb5.Controls.Add(Me.lblVb2)
        Me.Tb5.Controls.Add(Me.lblPotDroit)
        Me.Tb5.Controls.Add(Me.lblPotGauche)
        Me.Tb5.Controls.Add(Me.LblMb1)
        Me.Tb5.Controls.Add(Me.lblVc1)
        Me.Tb5.Controls.Add(Me.LblNb1)
        Me.Tb5.Controls.Add(Me.txtMb1)
        Me.Tb5.Controls.Add(Me.txtVc2)
        Me.Tb5.Controls.Add(Me.txtMb2)
        Me.Tb5.Controls.Add(Me.txtNb1)
        Me.Tb5.Controls.Add(Me.txtVc1)
        Me.Tb5.Controls.Add(Me.lblMb2_dan)
        Me.Tb5.Controls.Add(Me.LblMb1_dan)
        Me.Tb5.Controls.Add(Me.lblNb2_dan)
        Me.Tb5.Controls.Add(Me.lblVc1_dan)
        Me.Tb5.Controls.Add(Me.LblNb1_daN)
        Me.Tb5.Controls.Add(Me.LblVc2_dan)
        Me.Tb5.Controls.Add(Me.lblMb2)
        Me.Tb5.Controls.Add(Me.LblVc2)
        Me.Tb5.Controls.Add(Me.txtNb2)
        Me.Tb5.Controls.Add(Me.lblNb2)
        Me.Tb5.Controls.Add(Me.PictureBox1)
        Me.Tb5.Location = New System.Drawing.Point(4, 22)
        Me.Tb5.Name = "Tb5"
        Me.Tb5.Padding = New System.Windows.Forms.Padding(3)
        Me.Tb5.Size = New System.Drawing.Size(772, 412)
        Me.Tb5.TabIndex = 1
        Me.Tb5.Text = "Efforts"
        Me.Tb5.UseVisualStyleBackColor = True
        '
        'LblEffortELS
        '
        Me.LblEffortELS.Location = New System.Drawing.Point(6, 359)
        Me.LblEffortELS.Name = "LblEffortELS"
        Me.LblEffortELS.Size = New System.Drawing.Size(302, 35)
        Me.LblEffortELS.TabIndex = 294
        Me.LblEffortELS.Text = "Les efforts à l'ELS ne sont à renseignés que si la catégorie de l'assemblage est c" & _
    "lassée en catégorie B."
        '
        'lblVb2S_dan
        '
        Me.lblVb2S_dan.AutoSize = True
        Me.lblVb2S_dan.Location = New System.Drawing.Point(120, 269)
        Me.lblVb2S_dan.Name = "lblVb2S_dan"
        Me.lblVb2S_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblVb2S_dan.TabIndex = 293
        Me.lblVb2S_dan.Text = "(daN)"
        '
        'lblVb2S
        '
        Me.lblVb2S.AutoSize = True
        Me.lblVb2S.Location = New System.Drawing.Point(13, 269)
        Me.lblVb2S.Name = "lblVb2S"
        Me.lblVb2S.Size = New System.Drawing.Size(42, 13)
        Me.lblVb2S.TabIndex = 292
        Me.lblVb2S.Text = "Vb2S ="
        '
        'lblNb2S
        '
        Me.lblNb2S.AutoSize = True
        Me.lblNb2S.Location = New System.Drawing.Point(12, 243)
        Me.lblNb2S.Name = "lblNb2S"
        Me.lblNb2S.Size = New System.Drawing.Size(43, 13)
        Me.lblNb2S.TabIndex = 290
        Me.lblNb2S.Text = "Nb2S ="
        '
        'lblNb2S_dan
        '
        Me.lblNb2S_dan.AutoSize = True
        Me.lblNb2S_dan.Location = New System.Drawing.Point(120, 243)
        Me.lblNb2S_dan.Name = "lblNb2S_dan"
        Me.lblNb2S_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblNb2S_dan.TabIndex = 289
        Me.lblNb2S_dan.Text = "(daN)"
        '
        'lblPotGaucheELS
        '
        Me.lblPotGaucheELS.AutoSize = True
        Me.lblPotGaucheELS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotGaucheELS.Location = New System.Drawing.Point(19, 218)
        Me.lblPotGaucheELS.Name = "lblPotGaucheELS"
        Me.lblPotGaucheELS.Size = New System.Drawing.Size(27, 13)
        Me.lblPotGaucheELS.TabIndex = 287
        Me.lblPotGaucheELS.Text = "ELS"
        '
        'lblPotGaucheELU
        '
        Me.lblPotGaucheELU.AutoSize = True
        Me.lblPotGaucheELU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotGaucheELU.Location = New System.Drawing.Point(20, 112)
        Me.lblPotGaucheELU.Name = "lblPotGaucheELU"
        Me.lblPotGaucheELU.Size = New System.Drawing.Size(28, 13)
        Me.lblPotGaucheELU.TabIndex = 286
        Me.lblPotGaucheELU.Text = "ELU"
        '
        'LblVb1S_dan
        '
        Me.LblVb1S_dan.AutoSize = True
        Me.LblVb1S_dan.Location = New System.Drawing.Point(717, 240)
        Me.LblVb1S_dan.Name = "LblVb1S_dan"
        Me.LblVb1S_dan.Size = New System.Drawing.Size(33, 13)
        Me.LblVb1S_dan.TabIndex = 285
        Me.LblVb1S_dan.Text = "(daN)"
        '
        'LblVb1S
        '
        Me.LblVb1S.AutoSize = True
        Me.LblVb1S.Location = New System.Drawing.Point(610, 240)
        Me.LblVb1S.Name = "LblVb1S"
        Me.LblVb1S.Size = New System.Drawing.Size(42, 13)
        Me.LblVb1S.TabIndex = 284
        Me.LblVb1S.Text = "Vb1S ="
        '
        'LblNb1S
        '
        Me.LblNb1S.AutoSize = True
        Me.LblNb1S.Location = New System.Drawing.Point(609, 214)
        Me.LblNb1S.Name = "LblNb1S"
        Me.LblNb1S.Size = New System.Drawing.Size(43, 13)
        Me.LblNb1S.TabIndex = 282
        Me.LblNb1S.Text = "Nb1S ="
        '
        'LblNb1S_Dan
        '
        Me.LblNb1S_Dan.AutoSize = True
        Me.LblNb1S_Dan.Location = New System.Drawing.Point(717, 214)
        Me.LblNb1S_Dan.Name = "LblNb1S_Dan"
        Me.LblNb1S_Dan.Size = New System.Drawing.Size(33, 13)
        Me.LblNb1S_Dan.TabIndex = 281
        Me.LblNb1S_Dan.Text = "(daN)"
        '
        'lblPotDroitELS
        '
        Me.lblPotDroitELS.AutoSize = True
        Me.lblPotDroitELS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotDroitELS.Location = New System.Drawing.Point(613, 189)
        Me.lblPotDroitELS.Name = "lblPotDroitELS"
        Me.lblPotDroitELS.Size = New System.Drawing.Size(27, 13)
        Me.lblPotDroitELS.TabIndex = 279
        Me.lblPotDroitELS.Text = "ELS"
        '
        'lblPotDroitELU
        '
        Me.lblPotDroitELU.AutoSize = True
        Me.lblPotDroitELU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotDroitELU.Location = New System.Drawing.Point(613, 78)
        Me.lblPotDroitELU.Name = "lblPotDroitELU"
        Me.lblPotDroitELU.Size = New System.Drawing.Size(28, 13)
        Me.lblPotDroitELU.TabIndex = 278
        Me.lblPotDroitELU.Text = "ELU"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(6, 324)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(302, 35)
        Me.Label48.TabIndex = 277
        Me.Label48.Text = "La figure indique le sens positif des efforts pour la convention de signe à utilis" & _
    "er dans l'entrée des données"
        '
        'lblMc1
        '
        Me.lblMc1.AutoSize = True
        Me.lblMc1.Location = New System.Drawing.Point(501, 353)
        Me.lblMc1.Name = "lblMc1"
        Me.lblMc1.Size = New System.Drawing.Size(37, 13)
        Me.lblMc1.TabIndex = 275
        Me.lblMc1.Text = "Mc1 ="
        '
        'lblMc1_dan
        '
        Me.lblMc1_dan.AutoSize = True
        Me.lblMc1_dan.Location = New System.Drawing.Point(601, 353)
        Me.lblMc1_dan.Name = "lblMc1_dan"
        Me.lblMc1_dan.Size = New System.Drawing.Size(44, 13)
        Me.lblMc1_dan.TabIndex = 272
        Me.lblMc1_dan.Text = "(daN.m)"
        '
        'LblMc2_dan
        '
        Me.LblMc2_dan.AutoSize = True
        Me.LblMc2_dan.Location = New System.Drawing.Point(275, 74)
        Me.LblMc2_dan.Name = "LblMc2_dan"
        Me.LblMc2_dan.Size = New System.Drawing.Size(44, 13)
        Me.LblMc2_dan.TabIndex = 271
        Me.LblMc2_dan.Text = "(daN.m)"
        '
        'LblMc2
        '
        Me.LblMc2.AutoSize = True
        Me.LblMc2.Location = New System.Drawing.Point(175, 74)
        Me.LblMc2.Name = "LblMc2"
        Me.LblMc2.Size = New System.Drawing.Size(37, 13)
        Me.LblMc2.TabIndex = 270
        Me.LblMc2.Text = "Mc2 ="
        '
        'lblNc1
        '
        Me.lblNc1.AutoSize = True
        Me.lblNc1.Location = New System.Drawing.Point(501, 327)
        Me.lblNc1.Name = "lblNc1"
        Me.lblNc1.Size = New System.Drawing.Size(36, 13)
        Me.lblNc1.TabIndex = 269
        Me.lblNc1.Text = "Nc1 ="
        '
        'lblNc1_dan
        '
        Me.lblNc1_dan.AutoSize = True
        Me.lblNc1_dan.Location = New System.Drawing.Point(601, 327)
        Me.lblNc1_dan.Name = "lblNc1_dan"
        Me.lblNc1_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblNc1_dan.TabIndex = 266
        Me.lblNc1_dan.Text = "(daN)"
        '
        'LblNc2_dan
        '
        Me.LblNc2_dan.AutoSize = True
        Me.LblNc2_dan.Location = New System.Drawing.Point(275, 48)
        Me.LblNc2_dan.Name = "LblNc2_dan"
        Me.LblNc2_dan.Size = New System.Drawing.Size(33, 13)
        Me.LblNc2_dan.TabIndex = 265
        Me.LblNc2_dan.Text = "(daN)"
        '
        'LblNc2
        '
        Me.LblNc2.AutoSize = True
        Me.LblNc2.Location = New System.Drawing.Point(175, 48)
        Me.LblNc2.Name = "LblNc2"
        Me.LblNc2.Size = New System.Drawing.Size(36, 13)
        Me.LblNc2.TabIndex = 264
        Me.LblNc2.Text = "Nc2 ="
        '
        'lblPotInf
        '
        Me.lblPotInf.AutoSize = True
        Me.lblPotInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotInf.Location = New System.Drawing.Point(501, 295)
        Me.lblPotInf.Name = "lblPotInf"
        Me.lblPotInf.Size = New System.Drawing.Size(87, 13)
        Me.lblPotInf.TabIndex = 263
        Me.lblPotInf.Text = "Poteau inférieur :"
        '
        'lblPotSup
        '
        Me.lblPotSup.AutoSize = True
        Me.lblPotSup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotSup.Location = New System.Drawing.Point(172, 16)
        Me.lblPotSup.Name = "lblPotSup"
        Me.lblPotSup.Size = New System.Drawing.Size(93, 13)
        Me.lblPotSup.TabIndex = 262
        Me.lblPotSup.Text = "Poteau supérieur :"
        '
        'LblVb1_dan
        '
        Me.LblVb1_dan.AutoSize = True
        Me.LblVb1_dan.Location = New System.Drawing.Point(717, 160)
        Me.LblVb1_dan.Name = "LblVb1_dan"
        Me.LblVb1_dan.Size = New System.Drawing.Size(33, 13)
        Me.LblVb1_dan.TabIndex = 260
        Me.LblVb1_dan.Text = "(daN)"
        '
        'LblVb1
        '
        Me.LblVb1.AutoSize = True
        Me.LblVb1.Location = New System.Drawing.Point(617, 160)
        Me.LblVb1.Name = "LblVb1"
        Me.LblVb1.Size = New System.Drawing.Size(35, 13)
        Me.LblVb1.TabIndex = 259
        Me.LblVb1.Text = "Vb1 ="
        '
        'lblVb2_dan
        '
        Me.lblVb2_dan.AutoSize = True
        Me.lblVb2_dan.Location = New System.Drawing.Point(120, 194)
        Me.lblVb2_dan.Name = "lblVb2_dan"
        Me.lblVb2_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblVb2_dan.TabIndex = 257
        Me.lblVb2_dan.Text = "(daN)"
        '
        'lblVb2
        '
        Me.lblVb2.AutoSize = True
        Me.lblVb2.Location = New System.Drawing.Point(20, 194)
        Me.lblVb2.Name = "lblVb2"
        Me.lblVb2.Size = New System.Drawing.Size(35, 13)
        Me.lblVb2.TabIndex = 256
        Me.lblVb2.Text = "Vb2 ="
        '
        'lblPotDroit
        '
        Me.lblPotDroit.AutoSize = True
        Me.lblPotDroit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotDroit.Location = New System.Drawing.Point(613, 52)
        Me.lblPotDroit.Name = "lblPotDroit"
        Me.lblPotDroit.Size = New System.Drawing.Size(73, 13)
        Me.lblPotDroit.TabIndex = 255
        Me.lblPotDroit.Text = "Poutre droite :"
        '
        'lblPotGauche
        '
        Me.lblPotGauche.AutoSize = True
        Me.lblPotGauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotGauche.Location = New System.Drawing.Point(19, 90)
        Me.lblPotGauche.Name = "lblPotGauche"
        Me.lblPotGauche.Size = New System.Drawing.Size(83, 13)
        Me.lblPotGauche.TabIndex = 254
        Me.lblPotGauche.Text = "Poutre gauche :"
        '
        'LblMb1
        '
        Me.LblMb1.AutoSize = True
        Me.LblMb1.Location = New System.Drawing.Point(613, 134)
        Me.LblMb1.Name = "LblMb1"
        Me.LblMb1.Size = New System.Drawing.Size(37, 13)
        Me.LblMb1.TabIndex = 253
        Me.LblMb1.Text = "Mb1 ="
        '
        'lblVc1
        '
        Me.lblVc1.AutoSize = True
        Me.lblVc1.Location = New System.Drawing.Point(501, 377)
        Me.lblVc1.Name = "lblVc1"
        Me.lblVc1.Size = New System.Drawing.Size(35, 13)
        Me.lblVc1.TabIndex = 252
        Me.lblVc1.Text = "Vc1 ="
        '
        'LblNb1
        '
        Me.LblNb1.AutoSize = True
        Me.LblNb1.Location = New System.Drawing.Point(616, 108)
        Me.LblNb1.Name = "LblNb1"
        Me.LblNb1.Size = New System.Drawing.Size(36, 13)
        Me.LblNb1.TabIndex = 251
        Me.LblNb1.Text = "Nb1 ="
        '
        'lblMb2_dan
        '
        Me.lblMb2_dan.AutoSize = True
        Me.lblMb2_dan.Location = New System.Drawing.Point(120, 168)
        Me.lblMb2_dan.Name = "lblMb2_dan"
        Me.lblMb2_dan.Size = New System.Drawing.Size(44, 13)
        Me.lblMb2_dan.TabIndex = 245
        Me.lblMb2_dan.Text = "(daN.m)"
        '
        'LblMb1_dan
        '
        Me.LblMb1_dan.AutoSize = True
        Me.LblMb1_dan.Location = New System.Drawing.Point(717, 134)
        Me.LblMb1_dan.Name = "LblMb1_dan"
        Me.LblMb1_dan.Size = New System.Drawing.Size(44, 13)
        Me.LblMb1_dan.TabIndex = 244
        Me.LblMb1_dan.Text = "(daN.m)"
        '
        'lblNb2_dan
        '
        Me.lblNb2_dan.AutoSize = True
        Me.lblNb2_dan.Location = New System.Drawing.Point(120, 142)
        Me.lblNb2_dan.Name = "lblNb2_dan"
        Me.lblNb2_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblNb2_dan.TabIndex = 243
        Me.lblNb2_dan.Text = "(daN)"
        '
        'lblVc1_dan
        '
        Me.lblVc1_dan.AutoSize = True
        Me.lblVc1_dan.Location = New System.Drawing.Point(601, 377)
        Me.lblVc1_dan.Name = "lblVc1_dan"
        Me.lblVc1_dan.Size = New System.Drawing.Size(33, 13)
        Me.lblVc1_dan.TabIndex = 242
        Me.lblVc1_dan.Text = "(daN)"
        '
        'LblNb1_daN
        '
        Me.LblNb1_daN.AutoSize = True
        Me.LblNb1_daN.Location = New System.Drawing.Point(717, 108)
        Me.LblNb1_daN.Name = "LblNb1_daN"
        Me.LblNb1_daN.Size = New System.Drawing.Size(33, 13)
        Me.LblNb1_daN.TabIndex = 241
        Me.LblNb1_daN.Text = "(daN)"
        '
        'LblVc2_dan
        '
        Me.LblVc2_dan.AutoSize = True
        Me.LblVc2_dan.Location = New System.Drawing.Point(275, 98)
        Me.LblVc2_dan.Name = "LblVc2_dan"
        Me.LblVc2_dan.Size = New System.Drawing.Size(33, 13)
        Me.LblVc2_dan.TabIndex = 240
        Me.LblVc2_dan.Text = "(daN)"
        '
        'lblMb2
        '
        Me.lblMb2.AutoSize = True
        Me.lblMb2.Location = New System.Drawing.Point(20, 168)
        Me.lblMb2.Name = "lblMb2"
        Me.lblMb2.Size = New System.Drawing.Size(37, 13)
        Me.lblMb2.TabIndex = 239
        Me.lblMb2.Text = "Mb2 ="
        '
        'LblVc2
        '
        Me.LblVc2.AutoSize = True
        Me.LblVc2.Location = New System.Drawing.Point(175, 98)
        Me.LblVc2.Name = "LblVc2"
        Me.LblVc2.Size = New System.Drawing.Size(35, 13)
        Me.LblVc2.TabIndex = 238
        Me.LblVc2.Text = "Vc2 ="
        '
        'lblNb2
        '
        Me.lblNb2.AutoSize = True
        Me.lblNb2.Location = New System.Drawing.Point(19, 142)
        Me.lblNb2.Name = "lblNb2"
        Me.lblNb2.Size = New System.Drawing.Size(36, 13)
        Me.lblNb2.TabIndex = 236
        Me.lblNb2.Text = "Nb2 ="
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(190, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 331)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 276
        Me.PictureBox1.TabStop = False
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(536, 467)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(125, 25)
        Me.BtnQuitter.TabIndex = 237
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmAssembPP
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnQuitter
        Me.ClientSize = New System.Drawing.Size(806, 497)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.BtnZero)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAssembPP"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul d'assemblage poteau - poutre par platine d'about boulonnée"
        Me.TabControl1.ResumeLayout(False)
        Me.Tb0.ResumeLayout(False)
        Me.Tb0.PerformLayout()
        CType(Me.pbType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbGeomPot.ResumeLayout(False)
        Me.GbGeomPot.PerformLayout()
        Me.Tb1.ResumeLayout(False)
        Me.Tb1.PerformLayout()
        Me.Gb1.ResumeLayout(False)
        Me.Gb1.PerformLayout()
        CType(Me.PbRaidisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb2.ResumeLayout(False)
        Me.Tb2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb3.ResumeLayout(False)
        Me.Tb3.PerformLayout()
        Me.GbPlatD.ResumeLayout(False)
        Me.GbPlatD.PerformLayout()
        Me.GbPlatG.ResumeLayout(False)
        Me.GbPlatG.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb4.ResumeLayout(False)
        Me.Tb4.PerformLayout()
        Me.GbDc.ResumeLayout(False)
        Me.GbDc.PerformLayout()
        Me.GbBoulPlatD.ResumeLayout(False)
        Me.GbBoulPlatD.PerformLayout()
        CType(Me.DVG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbBoulPlatG.ResumeLayout(False)
        Me.GbBoulPlatG.PerformLayout()
        CType(Me.DVG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb5.ResumeLayout(False)
        Me.Tb5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
