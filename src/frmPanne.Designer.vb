Partial Class frmPanne
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanne))
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ChkbAltitude = New System.Windows.Forms.CheckBox()
        Me.CbPente = New System.Windows.Forms.ComboBox()
        Me.LblVentDepUnite = New System.Windows.Forms.Label()
        Me.TxtVdep = New System.Windows.Forms.TextBox()
        Me.LblVentDep = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextGautre = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CBacier = New System.Windows.Forms.ComboBox()
        Me.CBlierne = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Textaxe = New System.Windows.Forms.TextBox()
        Me.TextL = New System.Windows.Forms.TextBox()
        Me.CBappui = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblAutreQUnite = New System.Windows.Forms.Label()
        Me.LblNeigeCarUnite = New System.Windows.Forms.Label()
        Me.LblVentSurpUnite = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextPente = New System.Windows.Forms.TextBox()
        Me.TxtQ = New System.Windows.Forms.TextBox()
        Me.TxtVsurp = New System.Windows.Forms.TextBox()
        Me.TxtSn = New System.Windows.Forms.TextBox()
        Me.TextPlaf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblVentSurp = New System.Windows.Forms.Label()
        Me.LblAutreQ = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextCouv = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.chkbLierneDeversement = New System.Windows.Forms.CheckBox()
        Me.RbtnDeversOk = New System.Windows.Forms.RadioButton()
        Me.RbtnDeversSrigid = New System.Windows.Forms.RadioButton()
        Me.BtnHlpVent = New System.Windows.Forms.Button()
        Me.BtnHlpPanneCouvertue = New System.Windows.Forms.Button()
        Me.BtnHlpPanneFP = New System.Windows.Forms.Button()
        Me.BtnHlpPanneG_autre = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnHlpToitureH = New System.Windows.Forms.Button()
        Me.BtnHlpToitureIK = New System.Windows.Forms.Button()
        Me.BtnHlpLierne = New System.Windows.Forms.Button()
        Me.BtnHlpDeversAileHaute = New System.Windows.Forms.Button()
        Me.BtnHlpDeversAileBasse = New System.Windows.Forms.Button()
        Me.ChkbNeige = New System.Windows.Forms.CheckBox()
        Me.ChkbVent = New System.Windows.Forms.CheckBox()
        Me.ChkbToitureH = New System.Windows.Forms.CheckBox()
        Me.ChkbAutreChargeVariable = New System.Windows.Forms.CheckBox()
        Me.ChkbEtancheite = New System.Windows.Forms.CheckBox()
        Me.ChkbAutreToiture = New System.Windows.Forms.CheckBox()
        Me.BtnHlpQautrePrecision = New System.Windows.Forms.Button()
        Me.BtnRigiditeTole = New System.Windows.Forms.Button()
        Me.ChkbFauxPlafProjete = New System.Windows.Forms.CheckBox()
        Me.ChkbGautreProjete = New System.Windows.Forms.CheckBox()
        Me.LblNeigeAccUnite = New System.Windows.Forms.Label()
        Me.TxtsnA = New System.Windows.Forms.TextBox()
        Me.LblNeigeCar = New System.Windows.Forms.Label()
        Me.LblNeigeAcc = New System.Windows.Forms.Label()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TxtPsi0Q = New System.Windows.Forms.TextBox()
        Me.lblPsi0Q = New System.Windows.Forms.Label()
        Me.TxtPsi2Q = New System.Windows.Forms.TextBox()
        Me.LblPsi2Q = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtNomPanne = New System.Windows.Forms.TextBox()
        Me.GBdeversementSup = New System.Windows.Forms.GroupBox()
        Me.LblS_tole = New System.Windows.Forms.Label()
        Me.TxtS_tole = New System.Windows.Forms.TextBox()
        Me.LblS_toleUnite = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GbCouverture = New System.Windows.Forms.GroupBox()
        Me.RbtnCouvert4app = New System.Windows.Forms.RadioButton()
        Me.RbtnCouvert3app = New System.Windows.Forms.RadioButton()
        Me.RbtnCouvertIso = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GBdeversementInf = New System.Windows.Forms.GroupBox()
        Me.LblMcr = New System.Windows.Forms.Label()
        Me.TxtMcr = New System.Windows.Forms.TextBox()
        Me.LblMcrUnite = New System.Windows.Forms.Label()
        Me.RbtnMcrLtBeam = New System.Windows.Forms.RadioButton()
        Me.RbtnMcrProg = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.GBdeversementSup.SuspendLayout()
        Me.GbCouverture.SuspendLayout()
        Me.GBdeversementInf.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnZero
        '
        Me.BtnZero.Image = My.Resources.Resources.delete
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(69, 338)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(125, 25)
        Me.BtnZero.TabIndex = 54
        Me.BtnZero.Text = "Effacer"
        Me.ToolTip1.SetToolTip(Me.BtnZero, "Effacer toutes les variables")
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(247, 92)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 13)
        Me.Label47.TabIndex = 58
        Me.Label47.Text = "(Dan/m²)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(19, 92)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(137, 13)
        Me.Label59.TabIndex = 56
        Me.Label59.Text = "Autres (luminaires, etc.  ...) :"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(6, 113)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(104, 15)
        Me.Label65.TabIndex = 55
        Me.Label65.Text = "Actions variables :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(583, 70)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(21, 13)
        Me.Label66.TabIndex = 50
        Me.Label66.Text = "(m)"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(583, 38)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(21, 13)
        Me.Label67.TabIndex = 49
        Me.Label67.Text = "(m)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(389, 38)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(110, 13)
        Me.Label68.TabIndex = 45
        Me.Label68.Text = "Entr'axes des appuis :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(389, 70)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(114, 13)
        Me.Label69.TabIndex = 44
        Me.Label69.Text = "Entr'axes des pannes :"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(290, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 15)
        Me.Label70.TabIndex = 43
        Me.Label70.Text = "La panne :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(128, 15)
        Me.Label71.TabIndex = 42
        Me.Label71.Text = "Actions permanentes :"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(551, 259)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(21, 13)
        Me.Label72.TabIndex = 41
        Me.Label72.Text = "(%)"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(347, 290)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(49, 13)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "(Dan/m²)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(249, 140)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(49, 13)
        Me.Label74.TabIndex = 39
        Me.Label74.Text = "(Dan/m²)"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(278, 173)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(49, 13)
        Me.Label75.TabIndex = 38
        Me.Label75.Text = "(Dan/m²)"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(247, 38)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 13)
        Me.Label76.TabIndex = 37
        Me.Label76.Text = "(Dan/m²)"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(247, 66)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(49, 13)
        Me.Label77.TabIndex = 36
        Me.Label77.Text = "(Dan/m²)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(359, 259)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(99, 13)
        Me.Label78.TabIndex = 30
        Me.Label78.Text = "Pente de la toiture :"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(19, 181)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(88, 13)
        Me.Label79.TabIndex = 29
        Me.Label79.Text = "Vent surpression:"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(157, 290)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(43, 13)
        Me.Label80.TabIndex = 28
        Me.Label80.Text = "Divers :"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(17, 66)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(79, 13)
        Me.Label81.TabIndex = 27
        Me.Label81.Text = "Faux-plafonds :"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(19, 143)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(41, 13)
        Me.Label82.TabIndex = 26
        Me.Label82.Text = "Neige :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(17, 38)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(65, 13)
        Me.Label83.TabIndex = 25
        Me.Label83.Text = "Couverture :"
        '
        'ChkbAltitude
        '
        Me.ChkbAltitude.AutoSize = True
        Me.ChkbAltitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbAltitude.Location = New System.Drawing.Point(363, 67)
        Me.ChkbAltitude.Name = "ChkbAltitude"
        Me.ChkbAltitude.Size = New System.Drawing.Size(262, 17)
        Me.ChkbAltitude.TabIndex = 135
        Me.ChkbAltitude.Text = "Altitude d'implantation de la construction > 1000 m"
        Me.ChkbAltitude.UseVisualStyleBackColor = True
        '
        'CbPente
        '
        Me.CbPente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPente.FormattingEnabled = True
        Me.CbPente.Items.AddRange(New Object() {"(%)", "(°)"})
        Me.CbPente.Location = New System.Drawing.Point(906, 302)
        Me.CbPente.MaxDropDownItems = 2
        Me.CbPente.Name = "CbPente"
        Me.CbPente.Size = New System.Drawing.Size(51, 21)
        Me.CbPente.TabIndex = 134
        '
        'LblVentDepUnite
        '
        Me.LblVentDepUnite.AutoSize = True
        Me.LblVentDepUnite.Location = New System.Drawing.Point(529, 223)
        Me.LblVentDepUnite.Name = "LblVentDepUnite"
        Me.LblVentDepUnite.Size = New System.Drawing.Size(49, 13)
        Me.LblVentDepUnite.TabIndex = 132
        Me.LblVentDepUnite.Text = "(Dan/m²)"
        '
        'TxtVdep
        '
        Me.TxtVdep.Location = New System.Drawing.Point(474, 220)
        Me.TxtVdep.Name = "TxtVdep"
        Me.TxtVdep.Size = New System.Drawing.Size(49, 20)
        Me.TxtVdep.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtVdep, "Le vent appuie sur la panne - Même sens que la neige")
        '
        'LblVentDep
        '
        Me.LblVentDep.AutoSize = True
        Me.LblVentDep.Location = New System.Drawing.Point(405, 223)
        Me.LblVentDep.Name = "LblVentDep"
        Me.LblVentDep.Size = New System.Drawing.Size(63, 13)
        Me.LblVentDep.TabIndex = 130
        Me.LblVentDep.Text = "Dépression:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(217, 135)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(49, 13)
        Me.Label45.TabIndex = 129
        Me.Label45.Text = "(Dan/m²)"
        '
        'TextGautre
        '
        Me.TextGautre.Location = New System.Drawing.Point(151, 132)
        Me.TextGautre.Name = "TextGautre"
        Me.TextGautre.Size = New System.Drawing.Size(49, 20)
        Me.TextGautre.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 135)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(137, 13)
        Me.Label46.TabIndex = 127
        Me.Label46.Text = "Autres (luminaires, etc.  ...) :"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(332, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(146, 18)
        Me.Label39.TabIndex = 126
        Me.Label39.Text = "Actions variables :"
        '
        'CBacier
        '
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacier.FormattingEnabled = True
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S235", "Nuance d'acier S275"})
        Me.CBacier.Location = New System.Drawing.Point(749, 196)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(207, 21)
        Me.CBacier.TabIndex = 124
        '
        'CBlierne
        '
        Me.CBlierne.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBlierne.FormattingEnabled = True
        Me.CBlierne.Items.AddRange(New Object() {"Panne sans lierne", "Panne avec 1 lierne", "Panne avec 2 liernes"})
        Me.CBlierne.Location = New System.Drawing.Point(747, 476)
        Me.CBlierne.Name = "CBlierne"
        Me.CBlierne.Size = New System.Drawing.Size(245, 21)
        Me.CBlierne.TabIndex = 123
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(954, 122)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 13)
        Me.Label18.TabIndex = 122
        Me.Label18.Text = "(m)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(954, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "(m)"
        '
        'Textaxe
        '
        Me.Textaxe.Location = New System.Drawing.Point(866, 119)
        Me.Textaxe.Name = "Textaxe"
        Me.Textaxe.Size = New System.Drawing.Size(82, 20)
        Me.Textaxe.TabIndex = 16
        '
        'TextL
        '
        Me.TextL.Location = New System.Drawing.Point(866, 93)
        Me.TextL.Name = "TextL"
        Me.TextL.Size = New System.Drawing.Size(82, 20)
        Me.TextL.TabIndex = 15
        '
        'CBappui
        '
        Me.CBappui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBappui.FormattingEnabled = True
        Me.CBappui.Items.AddRange(New Object() {"Panne sur 2 appuis", "Panne sur 3 appuis", "Panne sur 4 appuis et plus"})
        Me.CBappui.Location = New System.Drawing.Point(748, 156)
        Me.CBappui.Name = "CBappui"
        Me.CBappui.Size = New System.Drawing.Size(208, 21)
        Me.CBappui.TabIndex = 118
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(761, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 13)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Portée entre appuis"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(746, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 13)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "Distance entre pannes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(746, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 18)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "La panne :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 18)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Actions permanentes :"
        '
        'LblAutreQUnite
        '
        Me.LblAutreQUnite.AutoSize = True
        Me.LblAutreQUnite.Location = New System.Drawing.Point(512, 394)
        Me.LblAutreQUnite.Name = "LblAutreQUnite"
        Me.LblAutreQUnite.Size = New System.Drawing.Size(49, 13)
        Me.LblAutreQUnite.TabIndex = 113
        Me.LblAutreQUnite.Text = "(Dan/m²)"
        '
        'LblNeigeCarUnite
        '
        Me.LblNeigeCarUnite.AutoSize = True
        Me.LblNeigeCarUnite.Location = New System.Drawing.Point(527, 97)
        Me.LblNeigeCarUnite.Name = "LblNeigeCarUnite"
        Me.LblNeigeCarUnite.Size = New System.Drawing.Size(49, 13)
        Me.LblNeigeCarUnite.TabIndex = 112
        Me.LblNeigeCarUnite.Text = "(Dan/m²)"
        '
        'LblVentSurpUnite
        '
        Me.LblVentSurpUnite.AutoSize = True
        Me.LblVentSurpUnite.Location = New System.Drawing.Point(529, 197)
        Me.LblVentSurpUnite.Name = "LblVentSurpUnite"
        Me.LblVentSurpUnite.Size = New System.Drawing.Size(49, 13)
        Me.LblVentSurpUnite.TabIndex = 111
        Me.LblVentSurpUnite.Text = "(Dan/m²)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(217, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "(Dan/m²)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(217, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "(Dan/m²)"
        '
        'TextPente
        '
        Me.TextPente.Location = New System.Drawing.Point(851, 302)
        Me.TextPente.Name = "TextPente"
        Me.TextPente.Size = New System.Drawing.Size(49, 20)
        Me.TextPente.TabIndex = 17
        '
        'TxtQ
        '
        Me.TxtQ.Location = New System.Drawing.Point(457, 391)
        Me.TxtQ.Name = "TxtQ"
        Me.TxtQ.Size = New System.Drawing.Size(49, 20)
        Me.TxtQ.TabIndex = 11
        '
        'TxtVsurp
        '
        Me.TxtVsurp.Location = New System.Drawing.Point(474, 194)
        Me.TxtVsurp.Name = "TxtVsurp"
        Me.TxtVsurp.Size = New System.Drawing.Size(49, 20)
        Me.TxtVsurp.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TxtVsurp, "Le vent soulève la panne - Sens opposé à la neige")
        '
        'TxtSn
        '
        Me.TxtSn.Location = New System.Drawing.Point(474, 94)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(49, 20)
        Me.TxtSn.TabIndex = 7
        '
        'TextPlaf
        '
        Me.TextPlaf.Location = New System.Drawing.Point(151, 69)
        Me.TextPlaf.Name = "TextPlaf"
        Me.TextPlaf.Size = New System.Drawing.Size(49, 20)
        Me.TextPlaf.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(746, 305)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Pente de la toiture :"
        '
        'LblVentSurp
        '
        Me.LblVentSurp.AutoSize = True
        Me.LblVentSurp.Location = New System.Drawing.Point(403, 197)
        Me.LblVentSurp.Name = "LblVentSurp"
        Me.LblVentSurp.Size = New System.Drawing.Size(65, 13)
        Me.LblVentSurp.TabIndex = 102
        Me.LblVentSurp.Text = "Surpression:"
        '
        'LblAutreQ
        '
        Me.LblAutreQ.AutoSize = True
        Me.LblAutreQ.Location = New System.Drawing.Point(388, 394)
        Me.LblAutreQ.Name = "LblAutreQ"
        Me.LblAutreQ.Size = New System.Drawing.Size(63, 13)
        Me.LblAutreQ.TabIndex = 101
        Me.LblAutreQ.Text = "Autres (Q)  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 13)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Faux-plafond et similaires :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(80, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "Couverture :"
        '
        'TextCouv
        '
        Me.TextCouv.Location = New System.Drawing.Point(151, 41)
        Me.TextCouv.Name = "TextCouv"
        Me.TextCouv.Size = New System.Drawing.Size(49, 20)
        Me.TextCouv.TabIndex = 4
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = My.Resources.Resources.valider
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(69, 391)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(125, 25)
        Me.BtnCalcul.TabIndex = 142
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lance le calcul et affiche les résultats")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = My.Resources.Resources.data
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(69, 285)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(125, 25)
        Me.BtnSauvegarde.TabIndex = 154
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = My.Resources.Resources.Ouvrir
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(69, 232)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(125, 25)
        Me.BtnFichier.TabIndex = 153
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'chkbLierneDeversement
        '
        Me.chkbLierneDeversement.Location = New System.Drawing.Point(747, 499)
        Me.chkbLierneDeversement.Name = "chkbLierneDeversement"
        Me.chkbLierneDeversement.Size = New System.Drawing.Size(315, 35)
        Me.chkbLierneDeversement.TabIndex = 168
        Me.chkbLierneDeversement.Text = "La lierne sert de point de blocage vis à vis du déversement."
        Me.ToolTip1.SetToolTip(Me.chkbLierneDeversement, "A cocher si vous validez l'assertion")
        Me.chkbLierneDeversement.UseVisualStyleBackColor = True
        '
        'RbtnDeversOk
        '
        Me.RbtnDeversOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnDeversOk.Location = New System.Drawing.Point(6, 29)
        Me.RbtnDeversOk.Name = "RbtnDeversOk"
        Me.RbtnDeversOk.Size = New System.Drawing.Size(356, 24)
        Me.RbtnDeversOk.TabIndex = 146
        Me.RbtnDeversOk.TabStop = True
        Me.RbtnDeversOk.Text = "La tôle de couverture assure un maintien latéral continu de la panne."
        Me.ToolTip1.SetToolTip(Me.RbtnDeversOk, "Aucune vérification de déversement ne sera conduite vis à vis de la semelle supér" &
        "ieure de la panne, la tôle de couverture assurant son maintien dans le plan")
        Me.RbtnDeversOk.UseVisualStyleBackColor = True
        '
        'RbtnDeversSrigid
        '
        Me.RbtnDeversSrigid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnDeversSrigid.Location = New System.Drawing.Point(6, 59)
        Me.RbtnDeversSrigid.Name = "RbtnDeversSrigid"
        Me.RbtnDeversSrigid.Size = New System.Drawing.Size(356, 44)
        Me.RbtnDeversSrigid.TabIndex = 147
        Me.RbtnDeversSrigid.TabStop = True
        Me.RbtnDeversSrigid.Text = "S'assurer que la rigidité en cisaillement de la tôle de couverture assure un maint" &
    "ien latéral continu de la panne."
        Me.ToolTip1.SetToolTip(Me.RbtnDeversSrigid, "Le logiciel calcule la rigidité et si elle est insuffisante, vérifie le déversemen" &
        "t")
        Me.RbtnDeversSrigid.UseVisualStyleBackColor = True
        '
        'BtnHlpVent
        '
        Me.BtnHlpVent.AutoSize = True
        Me.BtnHlpVent.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpVent.FlatAppearance.BorderSize = 0
        Me.BtnHlpVent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpVent.Image = CType(resources.GetObject("BtnHlpVent.Image"), System.Drawing.Image)
        Me.BtnHlpVent.Location = New System.Drawing.Point(599, 192)
        Me.BtnHlpVent.Name = "BtnHlpVent"
        Me.BtnHlpVent.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpVent.TabIndex = 170
        Me.ToolTip1.SetToolTip(Me.BtnHlpVent, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpVent.UseVisualStyleBackColor = True
        '
        'BtnHlpPanneCouvertue
        '
        Me.BtnHlpPanneCouvertue.AutoSize = True
        Me.BtnHlpPanneCouvertue.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPanneCouvertue.FlatAppearance.BorderSize = 0
        Me.BtnHlpPanneCouvertue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPanneCouvertue.Image = CType(resources.GetObject("BtnHlpPanneCouvertue.Image"), System.Drawing.Image)
        Me.BtnHlpPanneCouvertue.Location = New System.Drawing.Point(276, 39)
        Me.BtnHlpPanneCouvertue.Name = "BtnHlpPanneCouvertue"
        Me.BtnHlpPanneCouvertue.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPanneCouvertue.TabIndex = 171
        Me.ToolTip1.SetToolTip(Me.BtnHlpPanneCouvertue, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpPanneCouvertue.UseVisualStyleBackColor = True
        '
        'BtnHlpPanneFP
        '
        Me.BtnHlpPanneFP.AutoSize = True
        Me.BtnHlpPanneFP.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPanneFP.FlatAppearance.BorderSize = 0
        Me.BtnHlpPanneFP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPanneFP.Image = CType(resources.GetObject("BtnHlpPanneFP.Image"), System.Drawing.Image)
        Me.BtnHlpPanneFP.Location = New System.Drawing.Point(276, 67)
        Me.BtnHlpPanneFP.Name = "BtnHlpPanneFP"
        Me.BtnHlpPanneFP.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPanneFP.TabIndex = 172
        Me.ToolTip1.SetToolTip(Me.BtnHlpPanneFP, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpPanneFP.UseVisualStyleBackColor = True
        '
        'BtnHlpPanneG_autre
        '
        Me.BtnHlpPanneG_autre.AutoSize = True
        Me.BtnHlpPanneG_autre.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPanneG_autre.FlatAppearance.BorderSize = 0
        Me.BtnHlpPanneG_autre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPanneG_autre.Image = CType(resources.GetObject("BtnHlpPanneG_autre.Image"), System.Drawing.Image)
        Me.BtnHlpPanneG_autre.Location = New System.Drawing.Point(276, 130)
        Me.BtnHlpPanneG_autre.Name = "BtnHlpPanneG_autre"
        Me.BtnHlpPanneG_autre.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPanneG_autre.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.BtnHlpPanneG_autre, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpPanneG_autre.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(70, 444)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(125, 25)
        Me.BtnAide.TabIndex = 174
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Afficher l'aide générale du calcul de pannes")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnHlpToitureH
        '
        Me.BtnHlpToitureH.AutoSize = True
        Me.BtnHlpToitureH.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpToitureH.FlatAppearance.BorderSize = 0
        Me.BtnHlpToitureH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpToitureH.Image = CType(resources.GetObject("BtnHlpToitureH.Image"), System.Drawing.Image)
        Me.BtnHlpToitureH.Location = New System.Drawing.Point(318, 263)
        Me.BtnHlpToitureH.Name = "BtnHlpToitureH"
        Me.BtnHlpToitureH.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpToitureH.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.BtnHlpToitureH, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpToitureH.UseVisualStyleBackColor = True
        '
        'BtnHlpToitureIK
        '
        Me.BtnHlpToitureIK.AutoSize = True
        Me.BtnHlpToitureIK.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpToitureIK.FlatAppearance.BorderSize = 0
        Me.BtnHlpToitureIK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpToitureIK.Image = CType(resources.GetObject("BtnHlpToitureIK.Image"), System.Drawing.Image)
        Me.BtnHlpToitureIK.Location = New System.Drawing.Point(318, 356)
        Me.BtnHlpToitureIK.Name = "BtnHlpToitureIK"
        Me.BtnHlpToitureIK.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpToitureIK.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.BtnHlpToitureIK, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpToitureIK.UseVisualStyleBackColor = True
        '
        'BtnHlpLierne
        '
        Me.BtnHlpLierne.AutoSize = True
        Me.BtnHlpLierne.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpLierne.FlatAppearance.BorderSize = 0
        Me.BtnHlpLierne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpLierne.Image = CType(resources.GetObject("BtnHlpLierne.Image"), System.Drawing.Image)
        Me.BtnHlpLierne.Location = New System.Drawing.Point(998, 474)
        Me.BtnHlpLierne.Name = "BtnHlpLierne"
        Me.BtnHlpLierne.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpLierne.TabIndex = 177
        Me.ToolTip1.SetToolTip(Me.BtnHlpLierne, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpLierne.UseVisualStyleBackColor = True
        '
        'BtnHlpDeversAileHaute
        '
        Me.BtnHlpDeversAileHaute.AutoSize = True
        Me.BtnHlpDeversAileHaute.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpDeversAileHaute.FlatAppearance.BorderSize = 0
        Me.BtnHlpDeversAileHaute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpDeversAileHaute.Image = CType(resources.GetObject("BtnHlpDeversAileHaute.Image"), System.Drawing.Image)
        Me.BtnHlpDeversAileHaute.Location = New System.Drawing.Point(355, 13)
        Me.BtnHlpDeversAileHaute.Name = "BtnHlpDeversAileHaute"
        Me.BtnHlpDeversAileHaute.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpDeversAileHaute.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.BtnHlpDeversAileHaute, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpDeversAileHaute.UseVisualStyleBackColor = True
        '
        'BtnHlpDeversAileBasse
        '
        Me.BtnHlpDeversAileBasse.AutoSize = True
        Me.BtnHlpDeversAileBasse.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpDeversAileBasse.FlatAppearance.BorderSize = 0
        Me.BtnHlpDeversAileBasse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpDeversAileBasse.Image = CType(resources.GetObject("BtnHlpDeversAileBasse.Image"), System.Drawing.Image)
        Me.BtnHlpDeversAileBasse.Location = New System.Drawing.Point(355, 3)
        Me.BtnHlpDeversAileBasse.Name = "BtnHlpDeversAileBasse"
        Me.BtnHlpDeversAileBasse.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpDeversAileBasse.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.BtnHlpDeversAileBasse, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpDeversAileBasse.UseVisualStyleBackColor = True
        '
        'ChkbNeige
        '
        Me.ChkbNeige.AutoSize = True
        Me.ChkbNeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbNeige.Location = New System.Drawing.Point(347, 36)
        Me.ChkbNeige.Name = "ChkbNeige"
        Me.ChkbNeige.Size = New System.Drawing.Size(346, 20)
        Me.ChkbNeige.TabIndex = 222
        Me.ChkbNeige.Text = "Neige                                                                                              "
        Me.ToolTip1.SetToolTip(Me.ChkbNeige, "A cocher si vous souhaitez intégrer des charges de neige")
        Me.ChkbNeige.UseVisualStyleBackColor = True
        '
        'ChkbVent
        '
        Me.ChkbVent.AutoSize = True
        Me.ChkbVent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbVent.Location = New System.Drawing.Point(347, 166)
        Me.ChkbVent.Name = "ChkbVent"
        Me.ChkbVent.Size = New System.Drawing.Size(348, 20)
        Me.ChkbVent.TabIndex = 223
        Me.ChkbVent.Text = "Vent                                                                                                  "
        Me.ToolTip1.SetToolTip(Me.ChkbVent, "A cocher si vous souhaitez intégrer des charges de vent sur votre couverture")
        Me.ChkbVent.UseVisualStyleBackColor = True
        '
        'ChkbToitureH
        '
        Me.ChkbToitureH.AutoSize = True
        Me.ChkbToitureH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbToitureH.Location = New System.Drawing.Point(347, 265)
        Me.ChkbToitureH.Name = "ChkbToitureH"
        Me.ChkbToitureH.Size = New System.Drawing.Size(347, 20)
        Me.ChkbToitureH.TabIndex = 224
        Me.ChkbToitureH.Text = "Charge d'exploitation pour toiture de catégorie H           "
        Me.ToolTip1.SetToolTip(Me.ChkbToitureH, "A cocher si vous souhaitez intégrer des charges d'exploitation sur votre couvertur" &
        "e")
        Me.ChkbToitureH.UseVisualStyleBackColor = True
        '
        'ChkbAutreChargeVariable
        '
        Me.ChkbAutreChargeVariable.AutoSize = True
        Me.ChkbAutreChargeVariable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbAutreChargeVariable.Location = New System.Drawing.Point(347, 359)
        Me.ChkbAutreChargeVariable.Name = "ChkbAutreChargeVariable"
        Me.ChkbAutreChargeVariable.Size = New System.Drawing.Size(347, 20)
        Me.ChkbAutreChargeVariable.TabIndex = 225
        Me.ChkbAutreChargeVariable.Text = "Autre charge variable                                                                "
        Me.ToolTip1.SetToolTip(Me.ChkbAutreChargeVariable, "A cocher si vous souhaitez intégrer une autre charge d'exploitation sur votre couv" &
        "erture")
        Me.ChkbAutreChargeVariable.UseVisualStyleBackColor = True
        '
        'ChkbEtancheite
        '
        Me.ChkbEtancheite.AutoSize = True
        Me.ChkbEtancheite.Location = New System.Drawing.Point(360, 295)
        Me.ChkbEtancheite.Name = "ChkbEtancheite"
        Me.ChkbEtancheite.Size = New System.Drawing.Size(313, 17)
        Me.ChkbEtancheite.TabIndex = 165
        Me.ChkbEtancheite.Text = "Toiture de pente inférieure à 15% et recevant une étanchéité"
        Me.ToolTip1.SetToolTip(Me.ChkbEtancheite, "qk = 0,80 kN/m2 sur 10 m2 et QK= 1,5 kN")
        Me.ChkbEtancheite.UseVisualStyleBackColor = True
        '
        'ChkbAutreToiture
        '
        Me.ChkbAutreToiture.AutoSize = True
        Me.ChkbAutreToiture.Location = New System.Drawing.Point(360, 321)
        Me.ChkbAutreToiture.Name = "ChkbAutreToiture"
        Me.ChkbAutreToiture.Size = New System.Drawing.Size(257, 17)
        Me.ChkbAutreToiture.TabIndex = 166
        Me.ChkbAutreToiture.Text = "Autre type de toiture que celle indiquée ci-dessus"
        Me.ToolTip1.SetToolTip(Me.ChkbAutreToiture, "Il s'agit toujours d'une toiture de catégorie H suivant l'EN1991-1-1 mais qui ne r" &
        "eçoit pas d'étanchéité et/ou la pente est supérieure à 15%." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "qk = 0 kN/m2 et QK= 15" &
        "0 daN")
        Me.ChkbAutreToiture.UseVisualStyleBackColor = True
        '
        'BtnHlpQautrePrecision
        '
        Me.BtnHlpQautrePrecision.AutoSize = True
        Me.BtnHlpQautrePrecision.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpQautrePrecision.FlatAppearance.BorderSize = 0
        Me.BtnHlpQautrePrecision.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpQautrePrecision.Image = CType(resources.GetObject("BtnHlpQautrePrecision.Image"), System.Drawing.Image)
        Me.BtnHlpQautrePrecision.Location = New System.Drawing.Point(567, 389)
        Me.BtnHlpQautrePrecision.Name = "BtnHlpQautrePrecision"
        Me.BtnHlpQautrePrecision.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpQautrePrecision.TabIndex = 226
        Me.ToolTip1.SetToolTip(Me.BtnHlpQautrePrecision, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpQautrePrecision.UseVisualStyleBackColor = True
        '
        'BtnRigiditeTole
        '
        Me.BtnRigiditeTole.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRigiditeTole.Location = New System.Drawing.Point(303, 109)
        Me.BtnRigiditeTole.Name = "BtnRigiditeTole"
        Me.BtnRigiditeTole.Size = New System.Drawing.Size(75, 23)
        Me.BtnRigiditeTole.TabIndex = 179
        Me.BtnRigiditeTole.Text = "Rigidité Tôle"
        Me.ToolTip1.SetToolTip(Me.BtnRigiditeTole, resources.GetString("BtnRigiditeTole.ToolTip"))
        Me.BtnRigiditeTole.UseVisualStyleBackColor = True
        '
        'ChkbFauxPlafProjete
        '
        Me.ChkbFauxPlafProjete.AutoSize = True
        Me.ChkbFauxPlafProjete.Location = New System.Drawing.Point(18, 102)
        Me.ChkbFauxPlafProjete.Name = "ChkbFauxPlafProjete"
        Me.ChkbFauxPlafProjete.Size = New System.Drawing.Size(236, 17)
        Me.ChkbFauxPlafProjete.TabIndex = 227
        Me.ChkbFauxPlafProjete.Text = "Faux-plafond et similaires - charges projetées"
        Me.ToolTip1.SetToolTip(Me.ChkbFauxPlafProjete, "A cocher si le faux-plafond est posé horizontalement avec une couverture en pente")
        Me.ChkbFauxPlafProjete.UseVisualStyleBackColor = True
        '
        'ChkbGautreProjete
        '
        Me.ChkbGautreProjete.AutoSize = True
        Me.ChkbGautreProjete.Location = New System.Drawing.Point(18, 168)
        Me.ChkbGautreProjete.Name = "ChkbGautreProjete"
        Me.ChkbGautreProjete.Size = New System.Drawing.Size(243, 17)
        Me.ChkbGautreProjete.TabIndex = 228
        Me.ChkbGautreProjete.Text = "Autres (luminaires, etc.  ...) - charges projetées"
        Me.ToolTip1.SetToolTip(Me.ChkbGautreProjete, "A cocher si luminaires et appareillages posés horizontalement avec une couverture" &
        " en pente")
        Me.ChkbGautreProjete.UseVisualStyleBackColor = True
        '
        'LblNeigeAccUnite
        '
        Me.LblNeigeAccUnite.AutoSize = True
        Me.LblNeigeAccUnite.Location = New System.Drawing.Point(530, 123)
        Me.LblNeigeAccUnite.Name = "LblNeigeAccUnite"
        Me.LblNeigeAccUnite.Size = New System.Drawing.Size(49, 13)
        Me.LblNeigeAccUnite.TabIndex = 144
        Me.LblNeigeAccUnite.Text = "(Dan/m²)"
        '
        'TxtsnA
        '
        Me.TxtsnA.Location = New System.Drawing.Point(474, 120)
        Me.TxtsnA.Name = "TxtsnA"
        Me.TxtsnA.Size = New System.Drawing.Size(49, 20)
        Me.TxtsnA.TabIndex = 8
        '
        'LblNeigeCar
        '
        Me.LblNeigeCar.AutoSize = True
        Me.LblNeigeCar.Location = New System.Drawing.Point(360, 97)
        Me.LblNeigeCar.Name = "LblNeigeCar"
        Me.LblNeigeCar.Size = New System.Drawing.Size(108, 13)
        Me.LblNeigeCar.TabIndex = 145
        Me.LblNeigeCar.Text = "valeur caractéristique"
        '
        'LblNeigeAcc
        '
        Me.LblNeigeAcc.AutoSize = True
        Me.LblNeigeAcc.Location = New System.Drawing.Point(372, 123)
        Me.LblNeigeAcc.Name = "LblNeigeAcc"
        Me.LblNeigeAcc.Size = New System.Drawing.Size(96, 13)
        Me.LblNeigeAcc.TabIndex = 146
        Me.LblNeigeAcc.Text = "valeur accidentelle"
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE"})
        Me.CBMod.Location = New System.Drawing.Point(797, 230)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(53, 21)
        Me.CBMod.TabIndex = 149
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = True
        Me.CBDim.Location = New System.Drawing.Point(886, 230)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(70, 21)
        Me.CBDim.TabIndex = 150
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(857, 233)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 151
        Me.Label23.Text = "Type"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(746, 233)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 152
        Me.Label24.Text = "Profilé  :"
        '
        'TxtPsi0Q
        '
        Me.TxtPsi0Q.Location = New System.Drawing.Point(457, 417)
        Me.TxtPsi0Q.Name = "TxtPsi0Q"
        Me.TxtPsi0Q.Size = New System.Drawing.Size(49, 20)
        Me.TxtPsi0Q.TabIndex = 12
        '
        'lblPsi0Q
        '
        Me.lblPsi0Q.AutoSize = True
        Me.lblPsi0Q.Location = New System.Drawing.Point(416, 420)
        Me.lblPsi0Q.Name = "lblPsi0Q"
        Me.lblPsi0Q.Size = New System.Drawing.Size(35, 13)
        Me.lblPsi0Q.TabIndex = 155
        Me.lblPsi0Q.Text = "ψ0Q :"
        '
        'TxtPsi2Q
        '
        Me.TxtPsi2Q.Location = New System.Drawing.Point(565, 417)
        Me.TxtPsi2Q.Name = "TxtPsi2Q"
        Me.TxtPsi2Q.Size = New System.Drawing.Size(49, 20)
        Me.TxtPsi2Q.TabIndex = 13
        '
        'LblPsi2Q
        '
        Me.LblPsi2Q.AutoSize = True
        Me.LblPsi2Q.Location = New System.Drawing.Point(524, 421)
        Me.LblPsi2Q.Name = "LblPsi2Q"
        Me.LblPsi2Q.Size = New System.Drawing.Size(35, 13)
        Me.LblPsi2Q.TabIndex = 157
        Me.LblPsi2Q.Text = "ψ2Q :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(759, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 13)
        Me.Label30.TabIndex = 162
        Me.Label30.Text = "Repère de la panne"
        '
        'txtNomPanne
        '
        Me.txtNomPanne.Location = New System.Drawing.Point(866, 65)
        Me.txtNomPanne.Name = "txtNomPanne"
        Me.txtNomPanne.Size = New System.Drawing.Size(82, 20)
        Me.txtNomPanne.TabIndex = 14
        '
        'GBdeversementSup
        '
        Me.GBdeversementSup.Controls.Add(Me.BtnRigiditeTole)
        Me.GBdeversementSup.Controls.Add(Me.BtnHlpDeversAileHaute)
        Me.GBdeversementSup.Controls.Add(Me.RbtnDeversSrigid)
        Me.GBdeversementSup.Controls.Add(Me.RbtnDeversOk)
        Me.GBdeversementSup.Controls.Add(Me.LblS_tole)
        Me.GBdeversementSup.Controls.Add(Me.TxtS_tole)
        Me.GBdeversementSup.Controls.Add(Me.LblS_toleUnite)
        Me.GBdeversementSup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBdeversementSup.Location = New System.Drawing.Point(1050, 73)
        Me.GBdeversementSup.Name = "GBdeversementSup"
        Me.GBdeversementSup.Size = New System.Drawing.Size(384, 144)
        Me.GBdeversementSup.TabIndex = 169
        Me.GBdeversementSup.TabStop = False
        Me.GBdeversementSup.Text = "Déversement de la semelle supérieure de la panne"
        '
        'LblS_tole
        '
        Me.LblS_tole.AutoSize = True
        Me.LblS_tole.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblS_tole.Location = New System.Drawing.Point(26, 114)
        Me.LblS_tole.Name = "LblS_tole"
        Me.LblS_tole.Size = New System.Drawing.Size(163, 13)
        Me.LblS_tole.TabIndex = 143
        Me.LblS_tole.Text = "Rigidité de cisaillement de la tôle:"
        '
        'TxtS_tole
        '
        Me.TxtS_tole.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtS_tole.Location = New System.Drawing.Point(195, 111)
        Me.TxtS_tole.Name = "TxtS_tole"
        Me.TxtS_tole.Size = New System.Drawing.Size(49, 20)
        Me.TxtS_tole.TabIndex = 18
        '
        'LblS_toleUnite
        '
        Me.LblS_toleUnite.AutoSize = True
        Me.LblS_toleUnite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblS_toleUnite.Location = New System.Drawing.Point(250, 114)
        Me.LblS_toleUnite.Name = "LblS_toleUnite"
        Me.LblS_toleUnite.Size = New System.Drawing.Size(28, 13)
        Me.LblS_toleUnite.TabIndex = 145
        Me.LblS_toleUnite.Text = "(KN)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(746, 276)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 18)
        Me.Label33.TabIndex = 178
        Me.Label33.Text = "La toiture :"
        '
        'GbCouverture
        '
        Me.GbCouverture.Controls.Add(Me.RbtnCouvert4app)
        Me.GbCouverture.Controls.Add(Me.RbtnCouvert3app)
        Me.GbCouverture.Controls.Add(Me.RbtnCouvertIso)
        Me.GbCouverture.Location = New System.Drawing.Point(749, 339)
        Me.GbCouverture.Name = "GbCouverture"
        Me.GbCouverture.Size = New System.Drawing.Size(272, 116)
        Me.GbCouverture.TabIndex = 179
        Me.GbCouverture.TabStop = False
        Me.GbCouverture.Text = "Pose des éléments de couverture :"
        '
        'RbtnCouvert4app
        '
        Me.RbtnCouvert4app.AutoSize = True
        Me.RbtnCouvert4app.Location = New System.Drawing.Point(13, 91)
        Me.RbtnCouvert4app.Name = "RbtnCouvert4app"
        Me.RbtnCouvert4app.Size = New System.Drawing.Size(259, 17)
        Me.RbtnCouvert4app.TabIndex = 2
        Me.RbtnCouvert4app.TabStop = True
        Me.RbtnCouvert4app.Text = "Bacs de couverture reposent sur 4 appuis  et plus"
        Me.RbtnCouvert4app.UseVisualStyleBackColor = True
        '
        'RbtnCouvert3app
        '
        Me.RbtnCouvert3app.AutoSize = True
        Me.RbtnCouvert3app.Location = New System.Drawing.Point(12, 60)
        Me.RbtnCouvert3app.Name = "RbtnCouvert3app"
        Me.RbtnCouvert3app.Size = New System.Drawing.Size(225, 17)
        Me.RbtnCouvert3app.TabIndex = 1
        Me.RbtnCouvert3app.TabStop = True
        Me.RbtnCouvert3app.Text = "Bacs de couverture reposent sur 3 appuis "
        Me.RbtnCouvert3app.UseVisualStyleBackColor = True
        '
        'RbtnCouvertIso
        '
        Me.RbtnCouvertIso.AutoSize = True
        Me.RbtnCouvertIso.Location = New System.Drawing.Point(12, 29)
        Me.RbtnCouvertIso.Name = "RbtnCouvertIso"
        Me.RbtnCouvertIso.Size = New System.Drawing.Size(225, 17)
        Me.RbtnCouvertIso.TabIndex = 0
        Me.RbtnCouvertIso.TabStop = True
        Me.RbtnCouvertIso.Text = "Bacs de couverture reposent sur 2 appuis "
        Me.RbtnCouvertIso.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(758, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 16)
        Me.Label34.TabIndex = 180
        Me.Label34.Text = "► Géométrie :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(1033, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(106, 16)
        Me.Label35.TabIndex = 181
        Me.Label35.Text = "► Déversement :"
        '
        'GBdeversementInf
        '
        Me.GBdeversementInf.BackColor = System.Drawing.SystemColors.Control
        Me.GBdeversementInf.Controls.Add(Me.BtnHlpDeversAileBasse)
        Me.GBdeversementInf.Controls.Add(Me.LblMcr)
        Me.GBdeversementInf.Controls.Add(Me.TxtMcr)
        Me.GBdeversementInf.Controls.Add(Me.LblMcrUnite)
        Me.GBdeversementInf.Controls.Add(Me.RbtnMcrLtBeam)
        Me.GBdeversementInf.Controls.Add(Me.RbtnMcrProg)
        Me.GBdeversementInf.Controls.Add(Me.Label36)
        Me.GBdeversementInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBdeversementInf.Location = New System.Drawing.Point(1050, 238)
        Me.GBdeversementInf.Name = "GBdeversementInf"
        Me.GBdeversementInf.Size = New System.Drawing.Size(384, 168)
        Me.GBdeversementInf.TabIndex = 182
        Me.GBdeversementInf.TabStop = False
        Me.GBdeversementInf.Text = "Déversement de la semelle inférieure de la panne :"
        '
        'LblMcr
        '
        Me.LblMcr.AutoSize = True
        Me.LblMcr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMcr.Location = New System.Drawing.Point(26, 144)
        Me.LblMcr.Name = "LblMcr"
        Me.LblMcr.Size = New System.Drawing.Size(25, 13)
        Me.LblMcr.TabIndex = 162
        Me.LblMcr.Text = "Mcr"
        '
        'TxtMcr
        '
        Me.TxtMcr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMcr.Location = New System.Drawing.Point(57, 141)
        Me.TxtMcr.Name = "TxtMcr"
        Me.TxtMcr.Size = New System.Drawing.Size(49, 20)
        Me.TxtMcr.TabIndex = 161
        '
        'LblMcrUnite
        '
        Me.LblMcrUnite.AutoSize = True
        Me.LblMcrUnite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMcrUnite.Location = New System.Drawing.Point(112, 144)
        Me.LblMcrUnite.Name = "LblMcrUnite"
        Me.LblMcrUnite.Size = New System.Drawing.Size(38, 13)
        Me.LblMcrUnite.TabIndex = 163
        Me.LblMcrUnite.Text = "(kN.m)"
        '
        'RbtnMcrLtBeam
        '
        Me.RbtnMcrLtBeam.AutoSize = True
        Me.RbtnMcrLtBeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnMcrLtBeam.Location = New System.Drawing.Point(9, 114)
        Me.RbtnMcrLtBeam.Name = "RbtnMcrLtBeam"
        Me.RbtnMcrLtBeam.Size = New System.Drawing.Size(353, 17)
        Me.RbtnMcrLtBeam.TabIndex = 148
        Me.RbtnMcrLtBeam.TabStop = True
        Me.RbtnMcrLtBeam.Text = "Prendre pour référence le Moment critique calculé par un logiciel tiers "
        Me.RbtnMcrLtBeam.UseVisualStyleBackColor = True
        '
        'RbtnMcrProg
        '
        Me.RbtnMcrProg.AutoSize = True
        Me.RbtnMcrProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnMcrProg.Location = New System.Drawing.Point(9, 82)
        Me.RbtnMcrProg.Name = "RbtnMcrProg"
        Me.RbtnMcrProg.Size = New System.Drawing.Size(344, 17)
        Me.RbtnMcrProg.TabIndex = 147
        Me.RbtnMcrProg.TabStop = True
        Me.RbtnMcrProg.Text = "Prendre pour référence le Moment critique calculé par le programme"
        Me.RbtnMcrProg.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 25)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(347, 40)
        Me.Label36.TabIndex = 146
        Me.Label36.Text = "Sous l'effet du soulèvement par l'action du vent sur la toiture, la panne peut se " &
    "trouver soulevée avec la semelle inférieure comprimée et présentant un risque de" &
    " déversement."
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(70, 497)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(125, 25)
        Me.BtnQuitter.TabIndex = 221
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        '
        'frmPanne
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnQuitter
        Me.ClientSize = New System.Drawing.Size(1446, 543)
        Me.Controls.Add(Me.ChkbGautreProjete)
        Me.Controls.Add(Me.ChkbFauxPlafProjete)
        Me.Controls.Add(Me.BtnHlpQautrePrecision)
        Me.Controls.Add(Me.ChkbAutreChargeVariable)
        Me.Controls.Add(Me.ChkbToitureH)
        Me.Controls.Add(Me.ChkbVent)
        Me.Controls.Add(Me.ChkbNeige)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.GBdeversementInf)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.GbCouverture)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.BtnHlpLierne)
        Me.Controls.Add(Me.BtnHlpToitureIK)
        Me.Controls.Add(Me.BtnHlpToitureH)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnHlpPanneG_autre)
        Me.Controls.Add(Me.BtnHlpPanneFP)
        Me.Controls.Add(Me.BtnHlpPanneCouvertue)
        Me.Controls.Add(Me.BtnHlpVent)
        Me.Controls.Add(Me.GBdeversementSup)
        Me.Controls.Add(Me.chkbLierneDeversement)
        Me.Controls.Add(Me.ChkbAutreToiture)
        Me.Controls.Add(Me.ChkbEtancheite)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtNomPanne)
        Me.Controls.Add(Me.TxtPsi2Q)
        Me.Controls.Add(Me.LblPsi2Q)
        Me.Controls.Add(Me.TxtPsi0Q)
        Me.Controls.Add(Me.lblPsi0Q)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.CBMod)
        Me.Controls.Add(Me.CBDim)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.LblNeigeAcc)
        Me.Controls.Add(Me.LblNeigeCar)
        Me.Controls.Add(Me.LblNeigeAccUnite)
        Me.Controls.Add(Me.TxtsnA)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.BtnZero)
        Me.Controls.Add(Me.ChkbAltitude)
        Me.Controls.Add(Me.CbPente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextCouv)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LblVentDepUnite)
        Me.Controls.Add(Me.LblAutreQUnite)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtVdep)
        Me.Controls.Add(Me.LblNeigeCarUnite)
        Me.Controls.Add(Me.CBappui)
        Me.Controls.Add(Me.LblVentDep)
        Me.Controls.Add(Me.LblVentSurpUnite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextL)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblAutreQ)
        Me.Controls.Add(Me.Textaxe)
        Me.Controls.Add(Me.TextGautre)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblVentSurp)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TextPente)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TxtQ)
        Me.Controls.Add(Me.TextPlaf)
        Me.Controls.Add(Me.CBlierne)
        Me.Controls.Add(Me.TxtVsurp)
        Me.Controls.Add(Me.TxtSn)
        Me.Controls.Add(Me.CBacier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPanne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul de pannes"
        Me.GBdeversementSup.ResumeLayout(False)
        Me.GBdeversementSup.PerformLayout()
        Me.GbCouverture.ResumeLayout(False)
        Me.GbCouverture.PerformLayout()
        Me.GBdeversementInf.ResumeLayout(False)
        Me.GBdeversementInf.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
