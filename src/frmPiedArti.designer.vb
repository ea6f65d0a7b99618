Partial Class frmPiedArti
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPiedArti))
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.RbtnFondAuto = New System.Windows.Forms.RadioButton()
        Me.Texthf = New System.Windows.Forms.TextBox()
        Me.Textfck = New System.Windows.Forms.TextBox()
        Me.TextHcal = New System.Windows.Forms.TextBox()
        Me.Textfcmort = New System.Windows.Forms.TextBox()
        Me.btnNotedeCalcul = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TbResult1 = New System.Windows.Forms.TabPage()
        Me.LblPlatine = New System.Windows.Forms.Label()
        Me.Pb6 = New System.Windows.Forms.PictureBox()
        Me.Pb5 = New System.Windows.Forms.PictureBox()
        Me.Pb4 = New System.Windows.Forms.PictureBox()
        Me.Pb3 = New System.Windows.Forms.PictureBox()
        Me.Pb2 = New System.Windows.Forms.PictureBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.lblLeq = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lblNtEd3 = New System.Windows.Forms.Label()
        Me.lblFtwc = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lblNtEd2 = New System.Windows.Forms.Label()
        Me.lblFt3Rd = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lblNtEd1 = New System.Windows.Forms.Label()
        Me.lblFT12RD = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lblHf = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lblNcEd = New System.Windows.Forms.Label()
        Me.lblNcrd = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TbPlatine = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ChkbAutoTige = New System.Windows.Forms.CheckBox()
        Me.CbnbTige = New System.Windows.Forms.ComboBox()
        Me.CbModelBoulon = New System.Windows.Forms.ComboBox()
        Me.CbNuance = New System.Windows.Forms.ComboBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextEtige = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChkbAutoBeche = New System.Windows.Forms.CheckBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CbfyBeche = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Textdn = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CbModBeche = New System.Windows.Forms.ComboBox()
        Me.CbTypeBeche = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkbAutoPlatine = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CbfyPlatine = New System.Windows.Forms.ComboBox()
        Me.Textawc = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Texthp = New System.Windows.Forms.TextBox()
        Me.TextBp = New System.Windows.Forms.TextBox()
        Me.Texttp = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TbFondation = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RbtnMortFc = New System.Windows.Forms.RadioButton()
        Me.RbtnMortIdBeton = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.RbtnHf = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TbPoteau = New System.Windows.Forms.TabPage()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Texttf1 = New System.Windows.Forms.TextBox()
        Me.Texttf = New System.Windows.Forms.TextBox()
        Me.Texttw = New System.Windows.Forms.TextBox()
        Me.Textb1 = New System.Windows.Forms.TextBox()
        Me.Textb = New System.Windows.Forms.TextBox()
        Me.Texth = New System.Windows.Forms.TextBox()
        Me.CbAcierPRS = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RbtnPRS = New System.Windows.Forms.RadioButton()
        Me.rbtnIPHE = New System.Windows.Forms.RadioButton()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.CBacier = New System.Windows.Forms.ComboBox()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TbEfforts = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Textteta = New System.Windows.Forms.TextBox()
        Me.TextNels = New System.Windows.Forms.TextBox()
        Me.TextVedMax = New System.Windows.Forms.TextBox()
        Me.TextNed3 = New System.Windows.Forms.TextBox()
        Me.TextVed2 = New System.Windows.Forms.TextBox()
        Me.TextVed1 = New System.Windows.Forms.TextBox()
        Me.TextNced = New System.Windows.Forms.TextBox()
        Me.TextNted = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TbResult2 = New System.Windows.Forms.TabPage()
        Me.lblProfilBeche = New System.Windows.Forms.Label()
        Me.Pb11 = New System.Windows.Forms.PictureBox()
        Me.Pb10 = New System.Windows.Forms.PictureBox()
        Me.Pb9 = New System.Windows.Forms.PictureBox()
        Me.Pb8 = New System.Windows.Forms.PictureBox()
        Me.Pb7 = New System.Windows.Forms.PictureBox()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.lblnfEd2 = New System.Windows.Forms.Label()
        Me.LblAme = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.lblNtfRd = New System.Windows.Forms.Label()
        Me.lblnfEd1 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lblMnPlRd = New System.Windows.Forms.Label()
        Me.lblMnEd = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.lblVed2 = New System.Windows.Forms.Label()
        Me.lblVnplRd = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.lblVed1 = New System.Windows.Forms.Label()
        Me.lblPress = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TbResult3 = New System.Windows.Forms.TabPage()
        Me.PbRig2 = New System.Windows.Forms.PictureBox()
        Me.LblRig5 = New System.Windows.Forms.Label()
        Me.PbRig1 = New System.Windows.Forms.PictureBox()
        Me.LblRig7 = New System.Windows.Forms.Label()
        Me.LblRig6 = New System.Windows.Forms.Label()
        Me.LblRig3 = New System.Windows.Forms.Label()
        Me.LblRig4 = New System.Windows.Forms.Label()
        Me.LblRig2 = New System.Windows.Forms.Label()
        Me.LblRig1 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblGbeche = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.lblGpoteau = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ChkbAvertiss = New System.Windows.Forms.CheckBox()
        Me.TbResult1.SuspendLayout()
        CType(Me.Pb6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPlatine.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TbFondation.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TbPoteau.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbEfforts.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.TbResult2.SuspendLayout()
        CType(Me.Pb11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbResult3.SuspendLayout()
        CType(Me.PbRig2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbRig1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Location = New System.Drawing.Point(60, 149)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Label15"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Location = New System.Drawing.Point(50, 113)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Label16"
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(60, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Label14"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(395, 165)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(50, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Label13"
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Location = New System.Drawing.Point(194, 12)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(85, 23)
        Me.BtnCalcul.TabIndex = 98
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = true
        '
        'BtnFichier
        '
        Me.BtnFichier.Location = New System.Drawing.Point(12, 12)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(85, 23)
        Me.BtnFichier.TabIndex = 99
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = true
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Location = New System.Drawing.Point(103, 12)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(85, 23)
        Me.BtnSauvegarde.TabIndex = 100
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = true
        '
        'Label37
        '
        Me.Label37.AutoSize = true
        Me.Label37.Location = New System.Drawing.Point(16, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(138, 13)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Profondeur de la fondation :"
        Me.ToolTip1.SetToolTip(Me.Label37, "équivalent à hauteur de la fondation")
        '
        'RbtnFondAuto
        '
        Me.RbtnFondAuto.AutoSize = true
        Me.RbtnFondAuto.Location = New System.Drawing.Point(19, 66)
        Me.RbtnFondAuto.Name = "RbtnFondAuto"
        Me.RbtnFondAuto.Size = New System.Drawing.Size(221, 17)
        Me.RbtnFondAuto.TabIndex = 22
        Me.RbtnFondAuto.TabStop = true
        Me.RbtnFondAuto.Text = "Déterminé automatiquement par le logiciel"
        Me.ToolTip1.SetToolTip(Me.RbtnFondAuto, "donnera la hauteur minimale de la fondation")
        Me.RbtnFondAuto.UseVisualStyleBackColor = true
        '
        'Texthf
        '
        Me.Texthf.Location = New System.Drawing.Point(263, 88)
        Me.Texthf.Name = "Texthf"
        Me.Texthf.Size = New System.Drawing.Size(50, 20)
        Me.Texthf.TabIndex = 24
        Me.Texthf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Texthf, "équivalent à hauteur de la fondation")
        '
        'Textfck
        '
        Me.Textfck.Location = New System.Drawing.Point(263, 17)
        Me.Textfck.Name = "Textfck"
        Me.Textfck.Size = New System.Drawing.Size(50, 20)
        Me.Textfck.TabIndex = 27
        Me.Textfck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Textfck, "Résistance caractéristique à la compression à 28 jours sur cylindre")
        '
        'TextHcal
        '
        Me.TextHcal.Location = New System.Drawing.Point(244, 89)
        Me.TextHcal.Name = "TextHcal"
        Me.TextHcal.Size = New System.Drawing.Size(50, 20)
        Me.TextHcal.TabIndex = 26
        Me.TextHcal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextHcal, "généralement prise égale à 30mm, ne doit pas être inférieure à 10mm")
        '
        'Textfcmort
        '
        Me.Textfcmort.Location = New System.Drawing.Point(168, 35)
        Me.Textfcmort.Name = "Textfcmort"
        Me.Textfcmort.Size = New System.Drawing.Size(50, 20)
        Me.Textfcmort.TabIndex = 29
        Me.Textfcmort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Textfcmort, "Résistance caractéristique à la compression à 28 jours sur cylindre")
        '
        'btnNotedeCalcul
        '
        Me.btnNotedeCalcul.Enabled = false
        Me.btnNotedeCalcul.Location = New System.Drawing.Point(285, 12)
        Me.btnNotedeCalcul.Name = "btnNotedeCalcul"
        Me.btnNotedeCalcul.Size = New System.Drawing.Size(85, 23)
        Me.btnNotedeCalcul.TabIndex = 125
        Me.btnNotedeCalcul.Text = "Note de calcul"
        Me.ToolTip1.SetToolTip(Me.btnNotedeCalcul, "Cliquez sur le bouton pour faire afficher la note de calcul")
        Me.btnNotedeCalcul.UseVisualStyleBackColor = true
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TbResult1
        '
        Me.TbResult1.Controls.Add(Me.LblPlatine)
        Me.TbResult1.Controls.Add(Me.Pb6)
        Me.TbResult1.Controls.Add(Me.Pb5)
        Me.TbResult1.Controls.Add(Me.Pb4)
        Me.TbResult1.Controls.Add(Me.Pb3)
        Me.TbResult1.Controls.Add(Me.Pb2)
        Me.TbResult1.Controls.Add(Me.Pb1)
        Me.TbResult1.Controls.Add(Me.lblLeq)
        Me.TbResult1.Controls.Add(Me.lbl10)
        Me.TbResult1.Controls.Add(Me.Label109)
        Me.TbResult1.Controls.Add(Me.Label106)
        Me.TbResult1.Controls.Add(Me.lbl9)
        Me.TbResult1.Controls.Add(Me.lblNtEd3)
        Me.TbResult1.Controls.Add(Me.lblFtwc)
        Me.TbResult1.Controls.Add(Me.lbl8)
        Me.TbResult1.Controls.Add(Me.Label105)
        Me.TbResult1.Controls.Add(Me.Label100)
        Me.TbResult1.Controls.Add(Me.lbl7)
        Me.TbResult1.Controls.Add(Me.lblNtEd2)
        Me.TbResult1.Controls.Add(Me.lblFt3Rd)
        Me.TbResult1.Controls.Add(Me.lbl6)
        Me.TbResult1.Controls.Add(Me.Label99)
        Me.TbResult1.Controls.Add(Me.lbl5)
        Me.TbResult1.Controls.Add(Me.lblNtEd1)
        Me.TbResult1.Controls.Add(Me.lblFT12RD)
        Me.TbResult1.Controls.Add(Me.lbl4)
        Me.TbResult1.Controls.Add(Me.Label90)
        Me.TbResult1.Controls.Add(Me.Label89)
        Me.TbResult1.Controls.Add(Me.Label88)
        Me.TbResult1.Controls.Add(Me.lblHf)
        Me.TbResult1.Controls.Add(Me.lbl3)
        Me.TbResult1.Controls.Add(Me.Label85)
        Me.TbResult1.Controls.Add(Me.lbl2)
        Me.TbResult1.Controls.Add(Me.lblNcEd)
        Me.TbResult1.Controls.Add(Me.lblNcrd)
        Me.TbResult1.Controls.Add(Me.Lbl1)
        Me.TbResult1.Controls.Add(Me.Label81)
        Me.TbResult1.Controls.Add(Me.Label80)
        Me.TbResult1.Controls.Add(Me.Label79)
        Me.TbResult1.Location = New System.Drawing.Point(4, 22)
        Me.TbResult1.Name = "TbResult1"
        Me.TbResult1.Size = New System.Drawing.Size(636, 312)
        Me.TbResult1.TabIndex = 2
        Me.TbResult1.Text = "Résultat (1)"
        Me.TbResult1.UseVisualStyleBackColor = true
        '
        'LblPlatine
        '
        Me.LblPlatine.AutoSize = true
        Me.LblPlatine.Location = New System.Drawing.Point(4, 9)
        Me.LblPlatine.Name = "LblPlatine"
        Me.LblPlatine.Size = New System.Drawing.Size(150, 13)
        Me.LblPlatine.TabIndex = 91
        Me.LblPlatine.Text = "Dimensions de la platine: Hp ="
        '
        'Pb6
        '
        Me.Pb6.Image = CType(resources.GetObject("Pb6.Image"),System.Drawing.Image)
        Me.Pb6.Location = New System.Drawing.Point(240, 266)
        Me.Pb6.Name = "Pb6"
        Me.Pb6.Size = New System.Drawing.Size(16, 16)
        Me.Pb6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb6.TabIndex = 90
        Me.Pb6.TabStop = false
        '
        'Pb5
        '
        Me.Pb5.Image = CType(resources.GetObject("Pb5.Image"),System.Drawing.Image)
        Me.Pb5.Location = New System.Drawing.Point(387, 218)
        Me.Pb5.Name = "Pb5"
        Me.Pb5.Size = New System.Drawing.Size(16, 16)
        Me.Pb5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb5.TabIndex = 89
        Me.Pb5.TabStop = false
        '
        'Pb4
        '
        Me.Pb4.Image = CType(resources.GetObject("Pb4.Image"),System.Drawing.Image)
        Me.Pb4.Location = New System.Drawing.Point(564, 171)
        Me.Pb4.Name = "Pb4"
        Me.Pb4.Size = New System.Drawing.Size(16, 16)
        Me.Pb4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb4.TabIndex = 88
        Me.Pb4.TabStop = false
        '
        'Pb3
        '
        Me.Pb3.Image = CType(resources.GetObject("Pb3.Image"),System.Drawing.Image)
        Me.Pb3.Location = New System.Drawing.Point(564, 148)
        Me.Pb3.Name = "Pb3"
        Me.Pb3.Size = New System.Drawing.Size(16, 16)
        Me.Pb3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb3.TabIndex = 87
        Me.Pb3.TabStop = false
        '
        'Pb2
        '
        Me.Pb2.Image = CType(resources.GetObject("Pb2.Image"),System.Drawing.Image)
        Me.Pb2.Location = New System.Drawing.Point(274, 79)
        Me.Pb2.Name = "Pb2"
        Me.Pb2.Size = New System.Drawing.Size(16, 16)
        Me.Pb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb2.TabIndex = 86
        Me.Pb2.TabStop = false
        '
        'Pb1
        '
        Me.Pb1.Image = CType(resources.GetObject("Pb1.Image"),System.Drawing.Image)
        Me.Pb1.Location = New System.Drawing.Point(416, 56)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(16, 16)
        Me.Pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb1.TabIndex = 85
        Me.Pb1.TabStop = false
        '
        'lblLeq
        '
        Me.lblLeq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLeq.Location = New System.Drawing.Point(166, 267)
        Me.lblLeq.Name = "lblLeq"
        Me.lblLeq.Size = New System.Drawing.Size(47, 15)
        Me.lblLeq.TabIndex = 83
        '
        'lbl10
        '
        Me.lbl10.AutoSize = true
        Me.lbl10.Location = New System.Drawing.Point(219, 268)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(15, 13)
        Me.lbl10.TabIndex = 82
        Me.lbl10.Text = "m"
        '
        'Label109
        '
        Me.Label109.AutoSize = true
        Me.Label109.Location = New System.Drawing.Point(15, 268)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(145, 13)
        Me.Label109.TabIndex = 81
        Me.Label109.Text = "Longueur d'ancrage minimal :"
        '
        'Label106
        '
        Me.Label106.AutoSize = true
        Me.Label106.Location = New System.Drawing.Point(4, 245)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(96, 13)
        Me.Label106.TabIndex = 80
        Me.Label106.Text = "3 - Tige d'ancrage:"
        '
        'lbl9
        '
        Me.lbl9.AutoSize = true
        Me.lbl9.Location = New System.Drawing.Point(356, 220)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(25, 13)
        Me.lbl9.TabIndex = 79
        Me.lbl9.Text = "KN "
        '
        'lblNtEd3
        '
        Me.lblNtEd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNtEd3.Location = New System.Drawing.Point(303, 219)
        Me.lblNtEd3.Name = "lblNtEd3"
        Me.lblNtEd3.Size = New System.Drawing.Size(47, 15)
        Me.lblNtEd3.TabIndex = 78
        '
        'lblFtwc
        '
        Me.lblFtwc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFtwc.Location = New System.Drawing.Point(171, 219)
        Me.lblFtwc.Name = "lblFtwc"
        Me.lblFtwc.Size = New System.Drawing.Size(47, 15)
        Me.lblFtwc.TabIndex = 77
        '
        'lbl8
        '
        Me.lbl8.AutoSize = true
        Me.lbl8.Location = New System.Drawing.Point(224, 220)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(70, 13)
        Me.lbl8.TabIndex = 76
        Me.lbl8.Text = "KN > NtEd = "
        '
        'Label105
        '
        Me.Label105.AutoSize = true
        Me.Label105.Location = New System.Drawing.Point(4, 220)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(161, 13)
        Me.Label105.TabIndex = 75
        Me.Label105.Text = "EN1993-1-8 §6.2.6.8: Ftwc,Rd ="
        '
        'Label100
        '
        Me.Label100.AutoSize = true
        Me.Label100.Location = New System.Drawing.Point(4, 196)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(223, 13)
        Me.Label100.TabIndex = 74
        Me.Label100.Text = "2 - Vérification de l'âme du poteau en traction:"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = true
        Me.lbl7.Location = New System.Drawing.Point(533, 173)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(25, 13)
        Me.lbl7.TabIndex = 73
        Me.lbl7.Text = "KN "
        '
        'lblNtEd2
        '
        Me.lblNtEd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNtEd2.Location = New System.Drawing.Point(480, 172)
        Me.lblNtEd2.Name = "lblNtEd2"
        Me.lblNtEd2.Size = New System.Drawing.Size(47, 15)
        Me.lblNtEd2.TabIndex = 72
        '
        'lblFt3Rd
        '
        Me.lblFt3Rd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFt3Rd.Location = New System.Drawing.Point(348, 172)
        Me.lblFt3Rd.Name = "lblFt3Rd"
        Me.lblFt3Rd.Size = New System.Drawing.Size(47, 15)
        Me.lblFt3Rd.TabIndex = 71
        '
        'lbl6
        '
        Me.lbl6.AutoSize = true
        Me.lbl6.Location = New System.Drawing.Point(401, 173)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(70, 13)
        Me.lbl6.TabIndex = 70
        Me.lbl6.Text = "KN > NtEd = "
        '
        'Label99
        '
        Me.Label99.AutoSize = true
        Me.Label99.Location = New System.Drawing.Point(116, 174)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(226, 13)
        Me.Label99.TabIndex = 69
        Me.Label99.Text = "Mode de ruine par ruines de boulons: Ft3,Rd ="
        '
        'lbl5
        '
        Me.lbl5.AutoSize = true
        Me.lbl5.Location = New System.Drawing.Point(533, 150)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(25, 13)
        Me.lbl5.TabIndex = 68
        Me.lbl5.Text = "KN "
        '
        'lblNtEd1
        '
        Me.lblNtEd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNtEd1.Location = New System.Drawing.Point(480, 149)
        Me.lblNtEd1.Name = "lblNtEd1"
        Me.lblNtEd1.Size = New System.Drawing.Size(47, 15)
        Me.lblNtEd1.TabIndex = 67
        '
        'lblFT12RD
        '
        Me.lblFT12RD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFT12RD.Location = New System.Drawing.Point(348, 149)
        Me.lblFT12RD.Name = "lblFT12RD"
        Me.lblFT12RD.Size = New System.Drawing.Size(47, 15)
        Me.lblFT12RD.TabIndex = 66
        '
        'lbl4
        '
        Me.lbl4.AutoSize = true
        Me.lbl4.Location = New System.Drawing.Point(401, 150)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(70, 13)
        Me.lbl4.TabIndex = 65
        Me.lbl4.Text = "KN > NtEd = "
        '
        'Label90
        '
        Me.Label90.AutoSize = true
        Me.Label90.Location = New System.Drawing.Point(4, 150)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(338, 13)
        Me.Label90.TabIndex = 64
        Me.Label90.Text = "Mode de ruine par plastification de la semelle et/ou boulon: Ft1-2,Rd ="
        '
        'Label89
        '
        Me.Label89.AutoSize = true
        Me.Label89.Location = New System.Drawing.Point(4, 128)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(187, 13)
        Me.Label89.TabIndex = 63
        Me.Label89.Text = "1 - Vérification de la platine à la flexion"
        '
        'Label88
        '
        Me.Label88.AutoSize = true
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label88.Location = New System.Drawing.Point(3, 103)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(147, 13)
        Me.Label88.TabIndex = 62
        Me.Label88.Text = "Vérification à la traction:"
        '
        'lblHf
        '
        Me.lblHf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHf.Location = New System.Drawing.Point(200, 80)
        Me.lblHf.Name = "lblHf"
        Me.lblHf.Size = New System.Drawing.Size(47, 15)
        Me.lblHf.TabIndex = 61
        '
        'lbl3
        '
        Me.lbl3.AutoSize = true
        Me.lbl3.Location = New System.Drawing.Point(253, 81)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(15, 13)
        Me.lbl3.TabIndex = 60
        Me.lbl3.Text = "m"
        '
        'Label85
        '
        Me.Label85.AutoSize = true
        Me.Label85.Location = New System.Drawing.Point(15, 80)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(176, 13)
        Me.Label85.TabIndex = 59
        Me.Label85.Text = "Hauteur minimale de fondation: Hf ="
        '
        'lbl2
        '
        Me.lbl2.AutoSize = true
        Me.lbl2.Location = New System.Drawing.Point(385, 56)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(25, 13)
        Me.lbl2.TabIndex = 58
        Me.lbl2.Text = "KN "
        '
        'lblNcEd
        '
        Me.lblNcEd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNcEd.Location = New System.Drawing.Point(332, 55)
        Me.lblNcEd.Name = "lblNcEd"
        Me.lblNcEd.Size = New System.Drawing.Size(47, 15)
        Me.lblNcEd.TabIndex = 57
        '
        'lblNcrd
        '
        Me.lblNcrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNcrd.Location = New System.Drawing.Point(200, 55)
        Me.lblNcrd.Name = "lblNcrd"
        Me.lblNcrd.Size = New System.Drawing.Size(47, 15)
        Me.lblNcrd.TabIndex = 56
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = true
        Me.Lbl1.Location = New System.Drawing.Point(253, 56)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(73, 13)
        Me.Lbl1.TabIndex = 3
        Me.Lbl1.Text = "KN > NcEd = "
        '
        'Label81
        '
        Me.Label81.AutoSize = true
        Me.Label81.Location = New System.Drawing.Point(3, 56)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(188, 13)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Résistance à la compression : NcRd ="
        '
        'Label80
        '
        Me.Label80.AutoSize = true
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label80.Location = New System.Drawing.Point(3, 32)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(493, 13)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "Vérification à la compression suivant EN 1993-1-8 §6.2.5(3), §6.2.8.2 et EN1992§"& _ 
    "6.7:"
        '
        'Label79
        '
        Me.Label79.AutoSize = true
        Me.Label79.Location = New System.Drawing.Point(3, 290)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(625, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Le présent affichage ne donne que les résultats principaux. Pour plus de précisio"& _ 
    "ns, veuillez cliquer sur le bouton ""Note de Calcul"". "
        '
        'TbPlatine
        '
        Me.TbPlatine.Controls.Add(Me.GroupBox6)
        Me.TbPlatine.Controls.Add(Me.GroupBox5)
        Me.TbPlatine.Controls.Add(Me.GroupBox1)
        Me.TbPlatine.Location = New System.Drawing.Point(4, 22)
        Me.TbPlatine.Name = "TbPlatine"
        Me.TbPlatine.Padding = New System.Windows.Forms.Padding(3)
        Me.TbPlatine.Size = New System.Drawing.Size(636, 312)
        Me.TbPlatine.TabIndex = 0
        Me.TbPlatine.Text = "Platine/Bèche/Tiges"
        Me.TbPlatine.UseVisualStyleBackColor = true
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ChkbAutoTige)
        Me.GroupBox6.Controls.Add(Me.CbnbTige)
        Me.GroupBox6.Controls.Add(Me.CbModelBoulon)
        Me.GroupBox6.Controls.Add(Me.CbNuance)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Controls.Add(Me.Label73)
        Me.GroupBox6.Controls.Add(Me.TextEtige)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.Location = New System.Drawing.Point(269, 154)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(361, 152)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = false
        Me.GroupBox6.Text = "Tiges d'ancrage:"
        '
        'ChkbAutoTige
        '
        Me.ChkbAutoTige.AutoSize = true
        Me.ChkbAutoTige.Location = New System.Drawing.Point(9, 129)
        Me.ChkbAutoTige.Name = "ChkbAutoTige"
        Me.ChkbAutoTige.Size = New System.Drawing.Size(233, 17)
        Me.ChkbAutoTige.TabIndex = 102
        Me.ChkbAutoTige.Text = "Déterminées automatiquement par le logiciel"
        Me.ChkbAutoTige.UseVisualStyleBackColor = true
        '
        'CbnbTige
        '
        Me.CbnbTige.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbnbTige.FormattingEnabled = true
        Me.CbnbTige.Items.AddRange(New Object() {"2", "4"})
        Me.CbnbTige.Location = New System.Drawing.Point(108, 20)
        Me.CbnbTige.Name = "CbnbTige"
        Me.CbnbTige.Size = New System.Drawing.Size(50, 21)
        Me.CbnbTige.TabIndex = 1
        '
        'CbModelBoulon
        '
        Me.CbModelBoulon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbModelBoulon.FormattingEnabled = true
        Me.CbModelBoulon.Items.AddRange(New Object() {"M12", "M14", "M16", "M18", "M20", "M22", "M24", "M27", "M30"})
        Me.CbModelBoulon.Location = New System.Drawing.Point(84, 45)
        Me.CbModelBoulon.Name = "CbModelBoulon"
        Me.CbModelBoulon.Size = New System.Drawing.Size(74, 21)
        Me.CbModelBoulon.TabIndex = 2
        '
        'CbNuance
        '
        Me.CbNuance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNuance.FormattingEnabled = true
        Me.CbNuance.Items.AddRange(New Object() {"classe 4.6", "classe 4.8", "classe 5.6", "classe 5.8", "classe 6.8", "classe 8.8", "classe 10.9"})
        Me.CbNuance.Location = New System.Drawing.Point(61, 98)
        Me.CbNuance.Name = "CbNuance"
        Me.CbNuance.Size = New System.Drawing.Size(97, 21)
        Me.CbNuance.TabIndex = 4
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"),System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(204, 26)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(151, 89)
        Me.PictureBox3.TabIndex = 29
        Me.PictureBox3.TabStop = false
        '
        'Label73
        '
        Me.Label73.AutoSize = true
        Me.Label73.Location = New System.Drawing.Point(164, 75)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 13)
        Me.Label73.TabIndex = 27
        Me.Label73.Text = "(mm)"
        '
        'TextEtige
        '
        Me.TextEtige.Location = New System.Drawing.Point(108, 72)
        Me.TextEtige.Name = "TextEtige"
        Me.TextEtige.Size = New System.Drawing.Size(50, 20)
        Me.TextEtige.TabIndex = 3
        Me.TextEtige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = true
        Me.Label68.Location = New System.Drawing.Point(6, 101)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(45, 13)
        Me.Label68.TabIndex = 21
        Me.Label68.Text = "Nuance"
        '
        'Label69
        '
        Me.Label69.AutoSize = true
        Me.Label69.Location = New System.Drawing.Point(6, 75)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(63, 13)
        Me.Label69.TabIndex = 20
        Me.Label69.Text = "Entr'axe: eb"
        '
        'Label70
        '
        Me.Label70.AutoSize = true
        Me.Label70.Location = New System.Drawing.Point(6, 49)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(42, 13)
        Me.Label70.TabIndex = 19
        Me.Label70.Text = "Modèle"
        '
        'Label71
        '
        Me.Label71.AutoSize = true
        Me.Label71.Location = New System.Drawing.Point(6, 23)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(87, 13)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "Nombre de tiges:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChkbAutoBeche)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Controls.Add(Me.CbfyBeche)
        Me.GroupBox5.Controls.Add(Me.PictureBox2)
        Me.GroupBox5.Controls.Add(Me.Textdn)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.CbModBeche)
        Me.GroupBox5.Controls.Add(Me.CbTypeBeche)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Location = New System.Drawing.Point(270, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(360, 139)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Bêche:"
        '
        'ChkbAutoBeche
        '
        Me.ChkbAutoBeche.Location = New System.Drawing.Point(184, 103)
        Me.ChkbAutoBeche.Name = "ChkbAutoBeche"
        Me.ChkbAutoBeche.Size = New System.Drawing.Size(170, 30)
        Me.ChkbAutoBeche.TabIndex = 139
        Me.ChkbAutoBeche.Text = "Déterminées automatiquement par le logiciel"
        Me.ChkbAutoBeche.UseVisualStyleBackColor = true
        '
        'Label75
        '
        Me.Label75.AutoSize = true
        Me.Label75.Location = New System.Drawing.Point(5, 80)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 13)
        Me.Label75.TabIndex = 138
        Me.Label75.Text = "Limite élastique:"
        '
        'CbfyBeche
        '
        Me.CbfyBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbfyBeche.FormattingEnabled = true
        Me.CbfyBeche.Items.AddRange(New Object() {"S 235", "S 275", "S 355", "S 420", "S 460"})
        Me.CbfyBeche.Location = New System.Drawing.Point(93, 76)
        Me.CbfyBeche.Name = "CbfyBeche"
        Me.CbfyBeche.Size = New System.Drawing.Size(74, 21)
        Me.CbfyBeche.TabIndex = 3
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"),System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(234, 25)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 72)
        Me.PictureBox2.TabIndex = 136
        Me.PictureBox2.TabStop = false
        '
        'Textdn
        '
        Me.Textdn.Location = New System.Drawing.Point(93, 104)
        Me.Textdn.Name = "Textdn"
        Me.Textdn.Size = New System.Drawing.Size(50, 20)
        Me.Textdn.TabIndex = 4
        Me.Textdn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = true
        Me.Label66.Location = New System.Drawing.Point(149, 107)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 13)
        Me.Label66.TabIndex = 134
        Me.Label66.Text = "(mm)"
        '
        'Label67
        '
        Me.Label67.AutoSize = true
        Me.Label67.Location = New System.Drawing.Point(10, 107)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(77, 13)
        Me.Label67.TabIndex = 133
        Me.Label67.Text = "Profondeur: dn"
        '
        'Label65
        '
        Me.Label65.AutoSize = true
        Me.Label65.Location = New System.Drawing.Point(41, 21)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(45, 13)
        Me.Label65.TabIndex = 132
        Me.Label65.Text = "Modèle:"
        '
        'CbModBeche
        '
        Me.CbModBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbModBeche.FormattingEnabled = true
        Me.CbModBeche.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CbModBeche.Location = New System.Drawing.Point(93, 18)
        Me.CbModBeche.Name = "CbModBeche"
        Me.CbModBeche.Size = New System.Drawing.Size(74, 21)
        Me.CbModBeche.TabIndex = 1
        '
        'CbTypeBeche
        '
        Me.CbTypeBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTypeBeche.FormattingEnabled = true
        Me.CbTypeBeche.Location = New System.Drawing.Point(93, 45)
        Me.CbTypeBeche.Name = "CbTypeBeche"
        Me.CbTypeBeche.Size = New System.Drawing.Size(74, 21)
        Me.CbTypeBeche.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.AutoSize = true
        Me.Label64.Location = New System.Drawing.Point(52, 48)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 131
        Me.Label64.Text = "Type:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkbAutoPlatine)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 300)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Caractéristiques mécaniques de la platine:"
        '
        'ChkbAutoPlatine
        '
        Me.ChkbAutoPlatine.AutoSize = true
        Me.ChkbAutoPlatine.Location = New System.Drawing.Point(6, 25)
        Me.ChkbAutoPlatine.Name = "ChkbAutoPlatine"
        Me.ChkbAutoPlatine.Size = New System.Drawing.Size(233, 17)
        Me.ChkbAutoPlatine.TabIndex = 103
        Me.ChkbAutoPlatine.Text = "Déterminées automatiquement par le logiciel"
        Me.ChkbAutoPlatine.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.CbfyPlatine)
        Me.GroupBox2.Controls.Add(Me.Textawc)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.Texthp)
        Me.GroupBox2.Controls.Add(Me.TextBp)
        Me.GroupBox2.Controls.Add(Me.Texttp)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 71)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 204)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Platine :"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(43, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "Limite élastique:"
        '
        'CbfyPlatine
        '
        Me.CbfyPlatine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbfyPlatine.FormattingEnabled = true
        Me.CbfyPlatine.Items.AddRange(New Object() {"S 235", "S 275", "S 355", "S 420", "S 460"})
        Me.CbfyPlatine.Location = New System.Drawing.Point(131, 119)
        Me.CbfyPlatine.Name = "CbfyPlatine"
        Me.CbfyPlatine.Size = New System.Drawing.Size(73, 21)
        Me.CbfyPlatine.TabIndex = 139
        '
        'Textawc
        '
        Me.Textawc.Location = New System.Drawing.Point(131, 171)
        Me.Textawc.Name = "Textawc"
        Me.Textawc.Size = New System.Drawing.Size(73, 20)
        Me.Textawc.TabIndex = 9
        Me.Textawc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = true
        Me.Label76.Location = New System.Drawing.Point(210, 174)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 13)
        Me.Label76.TabIndex = 10
        Me.Label76.Text = "(mm)"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(6, 148)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(119, 43)
        Me.Label77.TabIndex = 8
        Me.Label77.Text = "Gorge de soudure d'angle entre âme poteau et platine: awc"
        '
        'Texthp
        '
        Me.Texthp.Location = New System.Drawing.Point(131, 48)
        Me.Texthp.Name = "Texthp"
        Me.Texthp.Size = New System.Drawing.Size(73, 20)
        Me.Texthp.TabIndex = 2
        Me.Texthp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBp
        '
        Me.TextBp.Location = New System.Drawing.Point(131, 77)
        Me.TextBp.Name = "TextBp"
        Me.TextBp.Size = New System.Drawing.Size(73, 20)
        Me.TextBp.TabIndex = 3
        Me.TextBp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttp
        '
        Me.Texttp.Location = New System.Drawing.Point(131, 22)
        Me.Texttp.Name = "Texttp"
        Me.Texttp.Size = New System.Drawing.Size(73, 20)
        Me.Texttp.TabIndex = 1
        Me.Texttp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(210, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "(mm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(210, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "(mm)"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(210, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "(mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(61, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Largeur : bp"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(59, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Hauteur : hp"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(51, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Epaisseur : tp "
        '
        'TbFondation
        '
        Me.TbFondation.Controls.Add(Me.GroupBox3)
        Me.TbFondation.Controls.Add(Me.Textfck)
        Me.TbFondation.Controls.Add(Me.Texthf)
        Me.TbFondation.Controls.Add(Me.Label48)
        Me.TbFondation.Controls.Add(Me.RbtnHf)
        Me.TbFondation.Controls.Add(Me.RbtnFondAuto)
        Me.TbFondation.Controls.Add(Me.Label37)
        Me.TbFondation.Controls.Add(Me.Label11)
        Me.TbFondation.Controls.Add(Me.Label9)
        Me.TbFondation.Location = New System.Drawing.Point(4, 22)
        Me.TbFondation.Name = "TbFondation"
        Me.TbFondation.Size = New System.Drawing.Size(636, 312)
        Me.TbFondation.TabIndex = 5
        Me.TbFondation.Text = "Fondation"
        Me.TbFondation.UseVisualStyleBackColor = true
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextHcal)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 135)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(354, 123)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Mortier de scellement  et de calage :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Textfcmort)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.RbtnMortFc)
        Me.GroupBox4.Controls.Add(Me.RbtnMortIdBeton)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Résistance caractéristique du mortier :"
        '
        'Label63
        '
        Me.Label63.AutoSize = true
        Me.Label63.Location = New System.Drawing.Point(224, 40)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 13)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "(MPa)"
        '
        'RbtnMortFc
        '
        Me.RbtnMortFc.AutoSize = true
        Me.RbtnMortFc.Location = New System.Drawing.Point(6, 36)
        Me.RbtnMortFc.Name = "RbtnMortFc"
        Me.RbtnMortFc.Size = New System.Drawing.Size(142, 17)
        Me.RbtnMortFc.TabIndex = 1
        Me.RbtnMortFc.TabStop = true
        Me.RbtnMortFc.Text = "Suivant valeur suivante :"
        Me.RbtnMortFc.UseVisualStyleBackColor = true
        '
        'RbtnMortIdBeton
        '
        Me.RbtnMortIdBeton.AutoSize = true
        Me.RbtnMortIdBeton.Location = New System.Drawing.Point(6, 19)
        Me.RbtnMortIdBeton.Name = "RbtnMortIdBeton"
        Me.RbtnMortIdBeton.Size = New System.Drawing.Size(114, 17)
        Me.RbtnMortIdBeton.TabIndex = 0
        Me.RbtnMortIdBeton.TabStop = true
        Me.RbtnMortIdBeton.Text = "Identique au béton"
        Me.RbtnMortIdBeton.UseVisualStyleBackColor = true
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(13, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Hauteur de calage du mortier de scellement :"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(300, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "(mm)"
        '
        'Label48
        '
        Me.Label48.AutoSize = true
        Me.Label48.Location = New System.Drawing.Point(319, 91)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 13)
        Me.Label48.TabIndex = 25
        Me.Label48.Text = "(mm)"
        '
        'RbtnHf
        '
        Me.RbtnHf.AutoSize = true
        Me.RbtnHf.Location = New System.Drawing.Point(19, 89)
        Me.RbtnHf.Name = "RbtnHf"
        Me.RbtnHf.Size = New System.Drawing.Size(231, 17)
        Me.RbtnHf.TabIndex = 23
        Me.RbtnHf.TabStop = true
        Me.RbtnHf.Text = "Ne devra pas dépasser une profondeur de :"
        Me.RbtnHf.UseVisualStyleBackColor = true
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(319, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "(MPa)"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(16, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Résistance caractéristique du béton : fck"
        '
        'TbPoteau
        '
        Me.TbPoteau.Controls.Add(Me.Label78)
        Me.TbPoteau.Controls.Add(Me.Texttf1)
        Me.TbPoteau.Controls.Add(Me.Texttf)
        Me.TbPoteau.Controls.Add(Me.Texttw)
        Me.TbPoteau.Controls.Add(Me.Textb1)
        Me.TbPoteau.Controls.Add(Me.Textb)
        Me.TbPoteau.Controls.Add(Me.Texth)
        Me.TbPoteau.Controls.Add(Me.CbAcierPRS)
        Me.TbPoteau.Controls.Add(Me.Label49)
        Me.TbPoteau.Controls.Add(Me.Label50)
        Me.TbPoteau.Controls.Add(Me.Label51)
        Me.TbPoteau.Controls.Add(Me.Label52)
        Me.TbPoteau.Controls.Add(Me.Label53)
        Me.TbPoteau.Controls.Add(Me.Label54)
        Me.TbPoteau.Controls.Add(Me.Label55)
        Me.TbPoteau.Controls.Add(Me.Label56)
        Me.TbPoteau.Controls.Add(Me.Label57)
        Me.TbPoteau.Controls.Add(Me.Label58)
        Me.TbPoteau.Controls.Add(Me.Label59)
        Me.TbPoteau.Controls.Add(Me.Label60)
        Me.TbPoteau.Controls.Add(Me.Label61)
        Me.TbPoteau.Controls.Add(Me.PictureBox1)
        Me.TbPoteau.Controls.Add(Me.RbtnPRS)
        Me.TbPoteau.Controls.Add(Me.rbtnIPHE)
        Me.TbPoteau.Controls.Add(Me.CBMod)
        Me.TbPoteau.Controls.Add(Me.CBacier)
        Me.TbPoteau.Controls.Add(Me.CBDim)
        Me.TbPoteau.Controls.Add(Me.Label62)
        Me.TbPoteau.Location = New System.Drawing.Point(4, 22)
        Me.TbPoteau.Name = "TbPoteau"
        Me.TbPoteau.Size = New System.Drawing.Size(636, 312)
        Me.TbPoteau.TabIndex = 4
        Me.TbPoteau.Text = "Poteau"
        Me.TbPoteau.UseVisualStyleBackColor = true
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label78.Location = New System.Drawing.Point(57, 211)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(130, 18)
        Me.Label78.TabIndex = 146
        Me.Label78.Text = "Limite élasticité du PRS:"
        '
        'Texttf1
        '
        Me.Texttf1.Enabled = false
        Me.Texttf1.Location = New System.Drawing.Point(471, 214)
        Me.Texttf1.Name = "Texttf1"
        Me.Texttf1.Size = New System.Drawing.Size(64, 20)
        Me.Texttf1.TabIndex = 5
        Me.Texttf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttf
        '
        Me.Texttf.Location = New System.Drawing.Point(471, 148)
        Me.Texttf.Name = "Texttf"
        Me.Texttf.Size = New System.Drawing.Size(64, 20)
        Me.Texttf.TabIndex = 3
        Me.Texttf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttw
        '
        Me.Texttw.Location = New System.Drawing.Point(471, 249)
        Me.Texttw.Name = "Texttw"
        Me.Texttw.Size = New System.Drawing.Size(64, 20)
        Me.Texttw.TabIndex = 6
        Me.Texttw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Textb1
        '
        Me.Textb1.Enabled = false
        Me.Textb1.Location = New System.Drawing.Point(471, 181)
        Me.Textb1.Name = "Textb1"
        Me.Textb1.Size = New System.Drawing.Size(64, 20)
        Me.Textb1.TabIndex = 4
        Me.Textb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Textb
        '
        Me.Textb.Location = New System.Drawing.Point(471, 115)
        Me.Textb.Name = "Textb"
        Me.Textb.Size = New System.Drawing.Size(64, 20)
        Me.Textb.TabIndex = 2
        Me.Textb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texth
        '
        Me.Texth.Location = New System.Drawing.Point(471, 82)
        Me.Texth.Name = "Texth"
        Me.Texth.Size = New System.Drawing.Size(64, 20)
        Me.Texth.TabIndex = 1
        Me.Texth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbAcierPRS
        '
        Me.CbAcierPRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierPRS.FormattingEnabled = true
        Me.CbAcierPRS.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CbAcierPRS.Location = New System.Drawing.Point(57, 232)
        Me.CbAcierPRS.Name = "CbAcierPRS"
        Me.CbAcierPRS.Size = New System.Drawing.Size(130, 21)
        Me.CbAcierPRS.TabIndex = 127
        '
        'Label49
        '
        Me.Label49.AutoSize = true
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label49.Location = New System.Drawing.Point(541, 217)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 13)
        Me.Label49.TabIndex = 142
        Me.Label49.Text = "(mm)"
        '
        'Label50
        '
        Me.Label50.AutoSize = true
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label50.Location = New System.Drawing.Point(541, 151)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 13)
        Me.Label50.TabIndex = 141
        Me.Label50.Text = "(mm)"
        '
        'Label51
        '
        Me.Label51.AutoSize = true
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label51.Location = New System.Drawing.Point(541, 252)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 13)
        Me.Label51.TabIndex = 140
        Me.Label51.Text = "(mm)"
        '
        'Label52
        '
        Me.Label52.AutoSize = true
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label52.Location = New System.Drawing.Point(541, 184)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 13)
        Me.Label52.TabIndex = 139
        Me.Label52.Text = "(mm)"
        '
        'Label53
        '
        Me.Label53.AutoSize = true
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label53.Location = New System.Drawing.Point(541, 118)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 13)
        Me.Label53.TabIndex = 138
        Me.Label53.Text = "(mm)"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label54.Location = New System.Drawing.Point(72, 94)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(101, 86)
        Me.Label54.TabIndex = 137
        Me.Label54.Text = "Profilé en I, monosymétrique si b ou tf different de b1 ou tf1 et bisymétrique si"& _ 
    " identique"
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label55.Location = New System.Drawing.Point(541, 85)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 13)
        Me.Label55.TabIndex = 136
        Me.Label55.Text = "(mm)"
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label56.Location = New System.Drawing.Point(443, 217)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 13)
        Me.Label56.TabIndex = 135
        Me.Label56.Text = "tf1:"
        '
        'Label57
        '
        Me.Label57.AutoSize = true
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label57.Location = New System.Drawing.Point(449, 151)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 13)
        Me.Label57.TabIndex = 134
        Me.Label57.Text = "tf:"
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label58.Location = New System.Drawing.Point(444, 252)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 13)
        Me.Label58.TabIndex = 133
        Me.Label58.Text = "tw:"
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label59.Location = New System.Drawing.Point(443, 184)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 13)
        Me.Label59.TabIndex = 132
        Me.Label59.Text = "b1:"
        '
        'Label60
        '
        Me.Label60.AutoSize = true
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label60.Location = New System.Drawing.Point(449, 118)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 13)
        Me.Label60.TabIndex = 131
        Me.Label60.Text = "b:"
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label61.Location = New System.Drawing.Point(449, 85)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(16, 13)
        Me.Label61.TabIndex = 130
        Me.Label61.Text = "h:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(197, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 242)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 129
        Me.PictureBox1.TabStop = false
        '
        'RbtnPRS
        '
        Me.RbtnPRS.AutoSize = true
        Me.RbtnPRS.Location = New System.Drawing.Point(57, 53)
        Me.RbtnPRS.Name = "RbtnPRS"
        Me.RbtnPRS.Size = New System.Drawing.Size(71, 17)
        Me.RbtnPRS.TabIndex = 118
        Me.RbtnPRS.Text = "PRS en I:"
        Me.RbtnPRS.UseVisualStyleBackColor = true
        '
        'rbtnIPHE
        '
        Me.rbtnIPHE.AutoSize = true
        Me.rbtnIPHE.Location = New System.Drawing.Point(57, 17)
        Me.rbtnIPHE.Name = "rbtnIPHE"
        Me.rbtnIPHE.Size = New System.Drawing.Size(157, 17)
        Me.rbtnIPHE.TabIndex = 116
        Me.rbtnIPHE.Text = "Profilé normalisé  -  Modèle :"
        Me.rbtnIPHE.UseVisualStyleBackColor = true
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = true
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CBMod.Location = New System.Drawing.Point(220, 16)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(63, 21)
        Me.CBMod.TabIndex = 117
        '
        'CBacier
        '
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacier.FormattingEnabled = true
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacier.Location = New System.Drawing.Point(452, 16)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(130, 21)
        Me.CBacier.TabIndex = 122
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = true
        Me.CBDim.Items.AddRange(New Object() {"80", "100", "120", "140", "160"})
        Me.CBDim.Location = New System.Drawing.Point(335, 16)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(91, 21)
        Me.CBDim.TabIndex = 120
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.Location = New System.Drawing.Point(298, 19)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 13)
        Me.Label62.TabIndex = 128
        Me.Label62.Text = "Type"
        '
        'TbEfforts
        '
        Me.TbEfforts.Controls.Add(Me.Label25)
        Me.TbEfforts.Controls.Add(Me.Label8)
        Me.TbEfforts.Controls.Add(Me.Label47)
        Me.TbEfforts.Controls.Add(Me.Label46)
        Me.TbEfforts.Controls.Add(Me.Label45)
        Me.TbEfforts.Controls.Add(Me.Label44)
        Me.TbEfforts.Controls.Add(Me.Label43)
        Me.TbEfforts.Controls.Add(Me.Label42)
        Me.TbEfforts.Controls.Add(Me.Textteta)
        Me.TbEfforts.Controls.Add(Me.TextNels)
        Me.TbEfforts.Controls.Add(Me.TextVedMax)
        Me.TbEfforts.Controls.Add(Me.TextNed3)
        Me.TbEfforts.Controls.Add(Me.TextVed2)
        Me.TbEfforts.Controls.Add(Me.TextVed1)
        Me.TbEfforts.Controls.Add(Me.TextNced)
        Me.TbEfforts.Controls.Add(Me.TextNted)
        Me.TbEfforts.Controls.Add(Me.Label38)
        Me.TbEfforts.Controls.Add(Me.Label35)
        Me.TbEfforts.Controls.Add(Me.Label36)
        Me.TbEfforts.Controls.Add(Me.Label34)
        Me.TbEfforts.Controls.Add(Me.Label26)
        Me.TbEfforts.Controls.Add(Me.Label28)
        Me.TbEfforts.Controls.Add(Me.Label29)
        Me.TbEfforts.Controls.Add(Me.Label21)
        Me.TbEfforts.Controls.Add(Me.Label22)
        Me.TbEfforts.Controls.Add(Me.Label23)
        Me.TbEfforts.Controls.Add(Me.Label24)
        Me.TbEfforts.Controls.Add(Me.Label15)
        Me.TbEfforts.Controls.Add(Me.Label16)
        Me.TbEfforts.Controls.Add(Me.Label14)
        Me.TbEfforts.Controls.Add(Me.Label13)
        Me.TbEfforts.Location = New System.Drawing.Point(4, 22)
        Me.TbEfforts.Name = "TbEfforts"
        Me.TbEfforts.Size = New System.Drawing.Size(636, 312)
        Me.TbEfforts.TabIndex = 3
        Me.TbEfforts.Text = "Efforts"
        Me.TbEfforts.UseVisualStyleBackColor = true
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(332, 173)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(289, 59)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "La combinaison à l'ELS n'est à renseigner que si la hauteur de la platine excède "& _ 
    "300 mm. Tous les profilés de poteau supérieurs à 300 mm seront concernés par ce"& _ 
    "tte vérification."
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(332, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(262, 15)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Sollicitations à l'Etat Limite de Service :"
        '
        'Label47
        '
        Me.Label47.AutoSize = true
        Me.Label47.Location = New System.Drawing.Point(514, 125)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(33, 13)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "(Rad)"
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.Location = New System.Drawing.Point(278, 256)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "(KN)"
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.Location = New System.Drawing.Point(514, 90)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(28, 13)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "(KN)"
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.Location = New System.Drawing.Point(124, 256)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(28, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "(KN)"
        '
        'Label43
        '
        Me.Label43.AutoSize = true
        Me.Label43.Location = New System.Drawing.Point(278, 157)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(28, 13)
        Me.Label43.TabIndex = 38
        Me.Label43.Text = "(KN)"
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.Location = New System.Drawing.Point(124, 157)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 13)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "(KN)"
        '
        'Textteta
        '
        Me.Textteta.Location = New System.Drawing.Point(456, 122)
        Me.Textteta.Name = "Textteta"
        Me.Textteta.Size = New System.Drawing.Size(49, 20)
        Me.Textteta.TabIndex = 34
        Me.Textteta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNels
        '
        Me.TextNels.Location = New System.Drawing.Point(456, 87)
        Me.TextNels.Name = "TextNels"
        Me.TextNels.Size = New System.Drawing.Size(49, 20)
        Me.TextNels.TabIndex = 33
        Me.TextNels.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVedMax
        '
        Me.TextVedMax.Location = New System.Drawing.Point(223, 253)
        Me.TextVedMax.Name = "TextVedMax"
        Me.TextVedMax.Size = New System.Drawing.Size(49, 20)
        Me.TextVedMax.TabIndex = 31
        Me.TextVedMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNed3
        '
        Me.TextNed3.Location = New System.Drawing.Point(66, 253)
        Me.TextNed3.Name = "TextNed3"
        Me.TextNed3.Size = New System.Drawing.Size(49, 20)
        Me.TextNed3.TabIndex = 22
        Me.TextNed3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVed2
        '
        Me.TextVed2.Location = New System.Drawing.Point(223, 154)
        Me.TextVed2.Name = "TextVed2"
        Me.TextVed2.Size = New System.Drawing.Size(49, 20)
        Me.TextVed2.TabIndex = 20
        Me.TextVed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVed1
        '
        Me.TextVed1.Location = New System.Drawing.Point(220, 75)
        Me.TextVed1.Name = "TextVed1"
        Me.TextVed1.Size = New System.Drawing.Size(49, 20)
        Me.TextVed1.TabIndex = 19
        Me.TextVed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNced
        '
        Me.TextNced.Location = New System.Drawing.Point(66, 75)
        Me.TextNced.Name = "TextNced"
        Me.TextNced.Size = New System.Drawing.Size(49, 20)
        Me.TextNced.TabIndex = 18
        Me.TextNced.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNted
        '
        Me.TextNted.Location = New System.Drawing.Point(66, 154)
        Me.TextNted.Name = "TextNted"
        Me.TextNted.Size = New System.Drawing.Size(49, 20)
        Me.TextNted.TabIndex = 1
        Me.TextNted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.Location = New System.Drawing.Point(121, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 29
        Me.Label38.Text = "(KN)"
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Location = New System.Drawing.Point(355, 125)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(93, 13)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "Rotation locale θ :"
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.Location = New System.Drawing.Point(417, 90)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "NEd :"
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Location = New System.Drawing.Point(190, 256)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "VEd"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(275, 78)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "(KN)"
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.Location = New System.Drawing.Point(26, 256)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "NEd"
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 119)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(276, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "2 - Combinaison conduisant à l'effort de traction maximal :"
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(190, 157)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "VEd"
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(187, 78)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "VEd"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label23.Location = New System.Drawing.Point(332, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(289, 28)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Combinaison conduisant  à la valeur maximale du produit Ned x θ:"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(300, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "1 - Combinaison conduisant à l'effort de compression maximal :"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(26, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Nt,Ed"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(23, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Nc,Ed"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 209)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(295, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "3 - Combinaison conduisant à l'effort de cisaillement maximal :"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(237, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Sollicitations à l'Etat Limite Ultime :"
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TbEfforts)
        Me.TC1.Controls.Add(Me.TbPoteau)
        Me.TC1.Controls.Add(Me.TbFondation)
        Me.TC1.Controls.Add(Me.TbPlatine)
        Me.TC1.Controls.Add(Me.TbResult1)
        Me.TC1.Controls.Add(Me.TbResult2)
        Me.TC1.Controls.Add(Me.TbResult3)
        Me.TC1.Location = New System.Drawing.Point(12, 50)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(644, 338)
        Me.TC1.TabIndex = 0
        '
        'TbResult2
        '
        Me.TbResult2.Controls.Add(Me.lblProfilBeche)
        Me.TbResult2.Controls.Add(Me.Pb11)
        Me.TbResult2.Controls.Add(Me.Pb10)
        Me.TbResult2.Controls.Add(Me.Pb9)
        Me.TbResult2.Controls.Add(Me.Pb8)
        Me.TbResult2.Controls.Add(Me.Pb7)
        Me.TbResult2.Controls.Add(Me.lbl20)
        Me.TbResult2.Controls.Add(Me.Label145)
        Me.TbResult2.Controls.Add(Me.lblnfEd2)
        Me.TbResult2.Controls.Add(Me.LblAme)
        Me.TbResult2.Controls.Add(Me.lbl19)
        Me.TbResult2.Controls.Add(Me.Label149)
        Me.TbResult2.Controls.Add(Me.lbl18)
        Me.TbResult2.Controls.Add(Me.Label139)
        Me.TbResult2.Controls.Add(Me.lblNtfRd)
        Me.TbResult2.Controls.Add(Me.lblnfEd1)
        Me.TbResult2.Controls.Add(Me.lbl17)
        Me.TbResult2.Controls.Add(Me.Label143)
        Me.TbResult2.Controls.Add(Me.lbl16)
        Me.TbResult2.Controls.Add(Me.lblMnPlRd)
        Me.TbResult2.Controls.Add(Me.lblMnEd)
        Me.TbResult2.Controls.Add(Me.lbl15)
        Me.TbResult2.Controls.Add(Me.lbl14)
        Me.TbResult2.Controls.Add(Me.lbl12)
        Me.TbResult2.Controls.Add(Me.Label113)
        Me.TbResult2.Controls.Add(Me.lblVed2)
        Me.TbResult2.Controls.Add(Me.lblVnplRd)
        Me.TbResult2.Controls.Add(Me.lbl13)
        Me.TbResult2.Controls.Add(Me.Label117)
        Me.TbResult2.Controls.Add(Me.Label118)
        Me.TbResult2.Controls.Add(Me.Label119)
        Me.TbResult2.Controls.Add(Me.Label120)
        Me.TbResult2.Controls.Add(Me.Label121)
        Me.TbResult2.Controls.Add(Me.lblVed1)
        Me.TbResult2.Controls.Add(Me.lblPress)
        Me.TbResult2.Controls.Add(Me.lbl11)
        Me.TbResult2.Controls.Add(Me.Label129)
        Me.TbResult2.Controls.Add(Me.Label130)
        Me.TbResult2.Controls.Add(Me.Label131)
        Me.TbResult2.Location = New System.Drawing.Point(4, 22)
        Me.TbResult2.Name = "TbResult2"
        Me.TbResult2.Size = New System.Drawing.Size(636, 312)
        Me.TbResult2.TabIndex = 6
        Me.TbResult2.Text = "Résultat (2)"
        Me.TbResult2.UseVisualStyleBackColor = true
        '
        'lblProfilBeche
        '
        Me.lblProfilBeche.AutoSize = true
        Me.lblProfilBeche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProfilBeche.Location = New System.Drawing.Point(229, 24)
        Me.lblProfilBeche.Name = "lblProfilBeche"
        Me.lblProfilBeche.Size = New System.Drawing.Size(154, 15)
        Me.lblProfilBeche.TabIndex = 130
        Me.lblProfilBeche.Text = "Profilé HEB 180   -   dn 150mm"
        '
        'Pb11
        '
        Me.Pb11.Image = CType(resources.GetObject("Pb11.Image"),System.Drawing.Image)
        Me.Pb11.Location = New System.Drawing.Point(603, 255)
        Me.Pb11.Name = "Pb11"
        Me.Pb11.Size = New System.Drawing.Size(16, 16)
        Me.Pb11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb11.TabIndex = 129
        Me.Pb11.TabStop = false
        '
        'Pb10
        '
        Me.Pb10.Image = CType(resources.GetObject("Pb10.Image"),System.Drawing.Image)
        Me.Pb10.Location = New System.Drawing.Point(531, 226)
        Me.Pb10.Name = "Pb10"
        Me.Pb10.Size = New System.Drawing.Size(16, 16)
        Me.Pb10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb10.TabIndex = 128
        Me.Pb10.TabStop = false
        '
        'Pb9
        '
        Me.Pb9.Image = CType(resources.GetObject("Pb9.Image"),System.Drawing.Image)
        Me.Pb9.Location = New System.Drawing.Point(313, 197)
        Me.Pb9.Name = "Pb9"
        Me.Pb9.Size = New System.Drawing.Size(16, 16)
        Me.Pb9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb9.TabIndex = 127
        Me.Pb9.TabStop = false
        '
        'Pb8
        '
        Me.Pb8.Image = CType(resources.GetObject("Pb8.Image"),System.Drawing.Image)
        Me.Pb8.Location = New System.Drawing.Point(427, 113)
        Me.Pb8.Name = "Pb8"
        Me.Pb8.Size = New System.Drawing.Size(16, 16)
        Me.Pb8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb8.TabIndex = 126
        Me.Pb8.TabStop = false
        '
        'Pb7
        '
        Me.Pb7.Image = CType(resources.GetObject("Pb7.Image"),System.Drawing.Image)
        Me.Pb7.Location = New System.Drawing.Point(596, 63)
        Me.Pb7.Name = "Pb7"
        Me.Pb7.Size = New System.Drawing.Size(16, 16)
        Me.Pb7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb7.TabIndex = 125
        Me.Pb7.TabStop = false
        '
        'lbl20
        '
        Me.lbl20.AutoSize = true
        Me.lbl20.Location = New System.Drawing.Point(572, 257)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(25, 13)
        Me.lbl20.TabIndex = 123
        Me.lbl20.Text = "KN "
        '
        'Label145
        '
        Me.Label145.AutoSize = true
        Me.Label145.Location = New System.Drawing.Point(7, 257)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(269, 13)
        Me.Label145.TabIndex = 122
        Me.Label145.Text = "5 - Vérification de la pression locale de l'âme du poteau:"
        '
        'lblnfEd2
        '
        Me.lblnfEd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnfEd2.Location = New System.Drawing.Point(519, 256)
        Me.lblnfEd2.Name = "lblnfEd2"
        Me.lblnfEd2.Size = New System.Drawing.Size(47, 15)
        Me.lblnfEd2.TabIndex = 121
        '
        'LblAme
        '
        Me.LblAme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAme.Location = New System.Drawing.Point(393, 256)
        Me.LblAme.Name = "LblAme"
        Me.LblAme.Size = New System.Drawing.Size(47, 15)
        Me.LblAme.TabIndex = 120
        '
        'lbl19
        '
        Me.lbl19.AutoSize = true
        Me.lbl19.Location = New System.Drawing.Point(446, 257)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(76, 13)
        Me.lbl19.TabIndex = 119
        Me.lbl19.Text = "KN > NnfEd = "
        '
        'Label149
        '
        Me.Label149.AutoSize = true
        Me.Label149.Location = New System.Drawing.Point(282, 257)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(104, 13)
        Me.Label149.TabIndex = 118
        Me.Label149.Text = "Pression résistante ="
        '
        'lbl18
        '
        Me.lbl18.AutoSize = true
        Me.lbl18.Location = New System.Drawing.Point(501, 228)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(25, 13)
        Me.lbl18.TabIndex = 117
        Me.lbl18.Text = "KN "
        '
        'Label139
        '
        Me.Label139.AutoSize = true
        Me.Label139.Location = New System.Drawing.Point(7, 228)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(253, 13)
        Me.Label139.TabIndex = 116
        Me.Label139.Text = "4 - Vérification de la semelle de la bèche en traction:"
        '
        'lblNtfRd
        '
        Me.lblNtfRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNtfRd.Location = New System.Drawing.Point(448, 227)
        Me.lblNtfRd.Name = "lblNtfRd"
        Me.lblNtfRd.Size = New System.Drawing.Size(47, 15)
        Me.lblNtfRd.TabIndex = 115
        '
        'lblnfEd1
        '
        Me.lblnfEd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnfEd1.Location = New System.Drawing.Point(323, 227)
        Me.lblnfEd1.Name = "lblnfEd1"
        Me.lblnfEd1.Size = New System.Drawing.Size(47, 15)
        Me.lblnfEd1.TabIndex = 114
        '
        'lbl17
        '
        Me.lbl17.AutoSize = true
        Me.lbl17.Location = New System.Drawing.Point(376, 228)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(74, 13)
        Me.lbl17.TabIndex = 113
        Me.lbl17.Text = "KN < NtfRd = "
        '
        'Label143
        '
        Me.Label143.AutoSize = true
        Me.Label143.Location = New System.Drawing.Point(274, 228)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(46, 13)
        Me.Label143.TabIndex = 112
        Me.Label143.Text = "NnfEd ="
        '
        'lbl16
        '
        Me.lbl16.AutoSize = true
        Me.lbl16.Location = New System.Drawing.Point(274, 199)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(33, 13)
        Me.lbl16.TabIndex = 111
        Me.lbl16.Text = "KN.m"
        '
        'lblMnPlRd
        '
        Me.lblMnPlRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMnPlRd.Location = New System.Drawing.Point(221, 198)
        Me.lblMnPlRd.Name = "lblMnPlRd"
        Me.lblMnPlRd.Size = New System.Drawing.Size(47, 15)
        Me.lblMnPlRd.TabIndex = 110
        '
        'lblMnEd
        '
        Me.lblMnEd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMnEd.Location = New System.Drawing.Point(68, 198)
        Me.lblMnEd.Name = "lblMnEd"
        Me.lblMnEd.Size = New System.Drawing.Size(47, 15)
        Me.lblMnEd.TabIndex = 109
        '
        'lbl15
        '
        Me.lbl15.AutoSize = true
        Me.lbl15.Location = New System.Drawing.Point(121, 199)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(94, 13)
        Me.lbl15.TabIndex = 108
        Me.lbl15.Text = "KN.m < MnplRd = "
        '
        'lbl14
        '
        Me.lbl14.AutoSize = true
        Me.lbl14.Location = New System.Drawing.Point(370, 116)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(51, 13)
        Me.lbl14.TabIndex = 107
        Me.lbl14.Text = "KN (36%)"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = true
        Me.lbl12.Location = New System.Drawing.Point(565, 66)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(25, 13)
        Me.lbl12.TabIndex = 106
        Me.lbl12.Text = "KN "
        '
        'Label113
        '
        Me.Label113.AutoSize = true
        Me.Label113.Location = New System.Drawing.Point(7, 141)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(363, 13)
        Me.Label113.TabIndex = 102
        Me.Label113.Text = "3 - Vérification interaction moment fléchissant, effort axial et effort tranchant:"
        '
        'lblVed2
        '
        Me.lblVed2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVed2.Location = New System.Drawing.Point(317, 114)
        Me.lblVed2.Name = "lblVed2"
        Me.lblVed2.Size = New System.Drawing.Size(47, 15)
        Me.lblVed2.TabIndex = 101
        '
        'lblVnplRd
        '
        Me.lblVnplRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVnplRd.Location = New System.Drawing.Point(185, 114)
        Me.lblVnplRd.Name = "lblVnplRd"
        Me.lblVnplRd.Size = New System.Drawing.Size(47, 15)
        Me.lblVnplRd.TabIndex = 100
        '
        'lbl13
        '
        Me.lbl13.AutoSize = true
        Me.lbl13.Location = New System.Drawing.Point(238, 115)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(66, 13)
        Me.lbl13.TabIndex = 99
        Me.lbl13.Text = "KN > VEd = "
        '
        'Label117
        '
        Me.Label117.AutoSize = true
        Me.Label117.Location = New System.Drawing.Point(18, 115)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(159, 13)
        Me.Label117.TabIndex = 98
        Me.Label117.Text = "EN1993-1-1 §6.2.6(2): VnplRd ="
        '
        'Label118
        '
        Me.Label118.AutoSize = true
        Me.Label118.Location = New System.Drawing.Point(7, 89)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(264, 13)
        Me.Label118.TabIndex = 97
        Me.Label118.Text = "2 - Vérification effort tranchant dans l'âme de la bèche:"
        '
        'Label119
        '
        Me.Label119.AutoSize = true
        Me.Label119.Location = New System.Drawing.Point(18, 199)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(44, 13)
        Me.Label119.TabIndex = 96
        Me.Label119.Text = "MnEd ="
        '
        'Label120
        '
        Me.Label120.AutoSize = true
        Me.Label120.Location = New System.Drawing.Point(18, 170)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(332, 13)
        Me.Label120.TabIndex = 95
        Me.Label120.Text = "Ved<50%Vnplrd: interaction uniquement M-N (EN1993-1-1§6.2.10(2))"
        '
        'Label121
        '
        Me.Label121.AutoSize = true
        Me.Label121.Location = New System.Drawing.Point(7, 43)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(123, 13)
        Me.Label121.TabIndex = 94
        Me.Label121.Text = "1 - Pression sur le béton:"
        '
        'lblVed1
        '
        Me.lblVed1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVed1.Location = New System.Drawing.Point(512, 65)
        Me.lblVed1.Name = "lblVed1"
        Me.lblVed1.Size = New System.Drawing.Size(47, 15)
        Me.lblVed1.TabIndex = 89
        '
        'lblPress
        '
        Me.lblPress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPress.Location = New System.Drawing.Point(387, 65)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(47, 15)
        Me.lblPress.TabIndex = 88
        '
        'lbl11
        '
        Me.lbl11.AutoSize = true
        Me.lbl11.Location = New System.Drawing.Point(440, 66)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(66, 13)
        Me.lbl11.TabIndex = 87
        Me.lbl11.Text = "KN > VEd = "
        '
        'Label129
        '
        Me.Label129.AutoSize = true
        Me.Label129.Location = New System.Drawing.Point(18, 66)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(363, 13)
        Me.Label129.TabIndex = 86
        Me.Label129.Text = "Effort maximal pouvant être transmis au béton par les semelles de la bèche :"
        '
        'Label130
        '
        Me.Label130.AutoSize = true
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label130.Location = New System.Drawing.Point(7, 25)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(189, 13)
        Me.Label130.TabIndex = 85
        Me.Label130.Text = "Vérification à l'Effort Tranchant:"
        '
        'Label131
        '
        Me.Label131.AutoSize = true
        Me.Label131.Location = New System.Drawing.Point(7, 5)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(625, 13)
        Me.Label131.TabIndex = 84
        Me.Label131.Text = "Le présent affichage ne donne que les résultats principaux. Pour plus de précisio"& _ 
    "ns, veuillez cliquer sur le bouton ""Note de Calcul"". "
        '
        'TbResult3
        '
        Me.TbResult3.Controls.Add(Me.PbRig2)
        Me.TbResult3.Controls.Add(Me.LblRig5)
        Me.TbResult3.Controls.Add(Me.PbRig1)
        Me.TbResult3.Controls.Add(Me.LblRig7)
        Me.TbResult3.Controls.Add(Me.LblRig6)
        Me.TbResult3.Controls.Add(Me.LblRig3)
        Me.TbResult3.Controls.Add(Me.LblRig4)
        Me.TbResult3.Controls.Add(Me.LblRig2)
        Me.TbResult3.Controls.Add(Me.LblRig1)
        Me.TbResult3.Controls.Add(Me.Label30)
        Me.TbResult3.Controls.Add(Me.Label27)
        Me.TbResult3.Controls.Add(Me.lblGbeche)
        Me.TbResult3.Controls.Add(Me.Label111)
        Me.TbResult3.Controls.Add(Me.Label112)
        Me.TbResult3.Controls.Add(Me.Label122)
        Me.TbResult3.Controls.Add(Me.lblGpoteau)
        Me.TbResult3.Controls.Add(Me.Label124)
        Me.TbResult3.Controls.Add(Me.Label125)
        Me.TbResult3.Location = New System.Drawing.Point(4, 22)
        Me.TbResult3.Name = "TbResult3"
        Me.TbResult3.Size = New System.Drawing.Size(636, 312)
        Me.TbResult3.TabIndex = 7
        Me.TbResult3.Text = "Résultat (3)"
        Me.TbResult3.UseVisualStyleBackColor = true
        '
        'PbRig2
        '
        Me.PbRig2.Image = CType(resources.GetObject("PbRig2.Image"),System.Drawing.Image)
        Me.PbRig2.Location = New System.Drawing.Point(276, 230)
        Me.PbRig2.Name = "PbRig2"
        Me.PbRig2.Size = New System.Drawing.Size(16, 16)
        Me.PbRig2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbRig2.TabIndex = 135
        Me.PbRig2.TabStop = false
        '
        'LblRig5
        '
        Me.LblRig5.AutoSize = true
        Me.LblRig5.Location = New System.Drawing.Point(22, 231)
        Me.LblRig5.Name = "LblRig5"
        Me.LblRig5.Size = New System.Drawing.Size(76, 13)
        Me.LblRig5.TabIndex = 134
        Me.LblRig5.Text = "Ned x θ x hc ="
        '
        'PbRig1
        '
        Me.PbRig1.Image = CType(resources.GetObject("PbRig1.Image"),System.Drawing.Image)
        Me.PbRig1.Location = New System.Drawing.Point(276, 196)
        Me.PbRig1.Name = "PbRig1"
        Me.PbRig1.Size = New System.Drawing.Size(16, 16)
        Me.PbRig1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbRig1.TabIndex = 133
        Me.PbRig1.TabStop = false
        '
        'LblRig7
        '
        Me.LblRig7.AutoSize = true
        Me.LblRig7.Location = New System.Drawing.Point(159, 231)
        Me.LblRig7.Name = "LblRig7"
        Me.LblRig7.Size = New System.Drawing.Size(107, 13)
        Me.LblRig7.TabIndex = 132
        Me.LblRig7.Text = "N.mm < 1500 KN.mm"
        '
        'LblRig6
        '
        Me.LblRig6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRig6.Location = New System.Drawing.Point(104, 230)
        Me.LblRig6.Name = "LblRig6"
        Me.LblRig6.Size = New System.Drawing.Size(47, 15)
        Me.LblRig6.TabIndex = 131
        '
        'LblRig3
        '
        Me.LblRig3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRig3.Location = New System.Drawing.Point(104, 196)
        Me.LblRig3.Name = "LblRig3"
        Me.LblRig3.Size = New System.Drawing.Size(47, 15)
        Me.LblRig3.TabIndex = 130
        '
        'LblRig4
        '
        Me.LblRig4.AutoSize = true
        Me.LblRig4.Location = New System.Drawing.Point(157, 197)
        Me.LblRig4.Name = "LblRig4"
        Me.LblRig4.Size = New System.Drawing.Size(57, 13)
        Me.LblRig4.TabIndex = 129
        Me.LblRig4.Text = "mm < 3mm"
        '
        'LblRig2
        '
        Me.LblRig2.AutoSize = true
        Me.LblRig2.Location = New System.Drawing.Point(53, 197)
        Me.LblRig2.Name = "LblRig2"
        Me.LblRig2.Size = New System.Drawing.Size(45, 13)
        Me.LblRig2.TabIndex = 128
        Me.LblRig2.Text = "θ x hp ="
        '
        'LblRig1
        '
        Me.LblRig1.Location = New System.Drawing.Point(11, 154)
        Me.LblRig1.Name = "LblRig1"
        Me.LblRig1.Size = New System.Drawing.Size(605, 34)
        Me.LblRig1.TabIndex = 127
        Me.LblRig1.Text = resources.GetString("LblRig1.Text")
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label30.Location = New System.Drawing.Point(11, 122)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 13)
        Me.Label30.TabIndex = 126
        Me.Label30.Text = "Condition de rigidité"
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Location = New System.Drawing.Point(3, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(625, 13)
        Me.Label27.TabIndex = 113
        Me.Label27.Text = "Le présent affichage ne donne que les résultats principaux. Pour plus de précisio"& _ 
    "ns, veuillez cliquer sur le bouton ""Note de Calcul"". "
        '
        'lblGbeche
        '
        Me.lblGbeche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGbeche.Location = New System.Drawing.Point(245, 84)
        Me.lblGbeche.Name = "lblGbeche"
        Me.lblGbeche.Size = New System.Drawing.Size(47, 15)
        Me.lblGbeche.TabIndex = 112
        '
        'Label111
        '
        Me.Label111.AutoSize = true
        Me.Label111.Location = New System.Drawing.Point(301, 84)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(23, 13)
        Me.Label111.TabIndex = 111
        Me.Label111.Text = "mm"
        '
        'Label112
        '
        Me.Label112.AutoSize = true
        Me.Label112.Location = New System.Drawing.Point(10, 84)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(229, 13)
        Me.Label112.TabIndex = 110
        Me.Label112.Text = "Gorge des soudures de la bèche sur la platine :"
        '
        'Label122
        '
        Me.Label122.AutoSize = true
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label122.Location = New System.Drawing.Point(11, 35)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(60, 13)
        Me.Label122.TabIndex = 109
        Me.Label122.Text = "Soudures"
        '
        'lblGpoteau
        '
        Me.lblGpoteau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGpoteau.Location = New System.Drawing.Point(245, 61)
        Me.lblGpoteau.Name = "lblGpoteau"
        Me.lblGpoteau.Size = New System.Drawing.Size(47, 15)
        Me.lblGpoteau.TabIndex = 108
        '
        'Label124
        '
        Me.Label124.AutoSize = true
        Me.Label124.Location = New System.Drawing.Point(301, 62)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(23, 13)
        Me.Label124.TabIndex = 107
        Me.Label124.Text = "mm"
        '
        'Label125
        '
        Me.Label125.AutoSize = true
        Me.Label125.Location = New System.Drawing.Point(11, 62)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(221, 13)
        Me.Label125.TabIndex = 106
        Me.Label125.Text = "Gorge des soudures du poteau sur la platine :"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ChkbAvertiss
        '
        Me.ChkbAvertiss.AutoSize = true
        Me.ChkbAvertiss.Location = New System.Drawing.Point(442, 16)
        Me.ChkbAvertiss.Name = "ChkbAvertiss"
        Me.ChkbAvertiss.Size = New System.Drawing.Size(214, 17)
        Me.ChkbAvertiss.TabIndex = 101
        Me.ChkbAvertiss.Text = "Ne pas tenir compte des avertissements"
        Me.ChkbAvertiss.UseVisualStyleBackColor = true
        '
        'frmPiedArti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 422)
        Me.Controls.Add(Me.btnNotedeCalcul)
        Me.Controls.Add(Me.ChkbAvertiss)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.TC1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.Name = "frmPiedArti"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pied de poteau articulé"
        Me.TbResult1.ResumeLayout(false)
        Me.TbResult1.PerformLayout
        CType(Me.Pb6, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb5, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb4, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb3, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit
        Me.TbPlatine.ResumeLayout(false)
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.TbFondation.ResumeLayout(false)
        Me.TbFondation.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.TbPoteau.ResumeLayout(false)
        Me.TbPoteau.PerformLayout
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit
        Me.TbEfforts.ResumeLayout(false)
        Me.TbEfforts.PerformLayout
        Me.TC1.ResumeLayout(false)
        Me.TbResult2.ResumeLayout(false)
        Me.TbResult2.PerformLayout
        CType(Me.Pb11, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb10, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb9, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb8, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pb7, System.ComponentModel.ISupportInitialize).EndInit
        Me.TbResult3.ResumeLayout(false)
        Me.TbResult3.PerformLayout
        CType(Me.PbRig2, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PbRig1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
