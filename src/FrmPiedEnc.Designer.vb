Partial Class frmPiedEnc
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPiedEnc))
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
        Me.TextAc = New System.Windows.Forms.TextBox()
        Me.BtnNotedeCalcul = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TbResult1 = New System.Windows.Forms.TabPage()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Pb2 = New System.Windows.Forms.PictureBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.lblLeq = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.lblTige = New System.Windows.Forms.Label()
        Me.LblChapTige = New System.Windows.Forms.Label()
        Me.lblHf = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.lblNcEd = New System.Windows.Forms.Label()
        Me.lblNcrd = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.LblPlatine = New System.Windows.Forms.Label()
        Me.TbPlatineBeche = New System.Windows.Forms.TabPage()
        Me.TextLc = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.RbtnRigiditeAutreCas = New System.Windows.Forms.RadioButton()
        Me.RbtnRigiditeContrevente = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkbautobeche = New System.Windows.Forms.CheckBox()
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
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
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
        Me.TbEffort = New System.Windows.Forms.TabPage()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextVed4 = New System.Windows.Forms.TextBox()
        Me.TextNed4 = New System.Windows.Forms.TextBox()
        Me.TextMed3 = New System.Windows.Forms.TextBox()
        Me.TextVedMax = New System.Windows.Forms.TextBox()
        Me.TextMed4 = New System.Windows.Forms.TextBox()
        Me.TextNed3 = New System.Windows.Forms.TextBox()
        Me.TextMed2 = New System.Windows.Forms.TextBox()
        Me.TextVed2 = New System.Windows.Forms.TextBox()
        Me.TextVed1 = New System.Windows.Forms.TextBox()
        Me.TextNced = New System.Windows.Forms.TextBox()
        Me.TextMed1 = New System.Windows.Forms.TextBox()
        Me.TextNted = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TbTiges = New System.Windows.Forms.TabPage()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Textex = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Textm = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.TbResult2 = New System.Windows.Forms.TabPage()
        Me.lblProfilBeche = New System.Windows.Forms.Label()
        Me.Pb11 = New System.Windows.Forms.PictureBox()
        Me.Pb10 = New System.Windows.Forms.PictureBox()
        Me.Pb9 = New System.Windows.Forms.PictureBox()
        Me.Pb8 = New System.Windows.Forms.PictureBox()
        Me.Pb7 = New System.Windows.Forms.PictureBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.lblnfEd2 = New System.Windows.Forms.Label()
        Me.LblAme = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.lblNtfRd = New System.Windows.Forms.Label()
        Me.lblnfEd1 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.lblMnPlRd = New System.Windows.Forms.Label()
        Me.lblMnEd = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.lblVed2 = New System.Windows.Forms.Label()
        Me.lblVnplRd = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.lblVed1 = New System.Windows.Forms.Label()
        Me.lblPress = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TbResult3 = New System.Windows.Forms.TabPage()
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
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPlatineBeche.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TbFondation.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TbPoteau.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbEffort.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.TbTiges.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbResult2.SuspendLayout()
        CType(Me.Pb11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbResult3.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(60, 149)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Label15"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 113)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Label16"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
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
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(50, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Label13"
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Location = New System.Drawing.Point(174, 3)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(75, 25)
        Me.BtnCalcul.TabIndex = 98
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Location = New System.Drawing.Point(12, 3)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(75, 25)
        Me.BtnFichier.TabIndex = 99
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Location = New System.Drawing.Point(93, 3)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(75, 25)
        Me.BtnSauvegarde.TabIndex = 100
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(16, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(138, 13)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Profondeur de la fondation :"
        Me.ToolTip1.SetToolTip(Me.Label37, "équivalent à hauteur de la fondation")
        '
        'RbtnFondAuto
        '
        Me.RbtnFondAuto.AutoSize = True
        Me.RbtnFondAuto.Location = New System.Drawing.Point(19, 66)
        Me.RbtnFondAuto.Name = "RbtnFondAuto"
        Me.RbtnFondAuto.Size = New System.Drawing.Size(221, 17)
        Me.RbtnFondAuto.TabIndex = 2
        Me.RbtnFondAuto.TabStop = True
        Me.RbtnFondAuto.Text = "Déterminé automatiquement par le logiciel"
        Me.ToolTip1.SetToolTip(Me.RbtnFondAuto, "donnera la hauteur minimale de la fondation")
        Me.RbtnFondAuto.UseVisualStyleBackColor = True
        '
        'Texthf
        '
        Me.Texthf.Location = New System.Drawing.Point(263, 88)
        Me.Texthf.Name = "Texthf"
        Me.Texthf.Size = New System.Drawing.Size(50, 20)
        Me.Texthf.TabIndex = 4
        Me.Texthf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Texthf, "équivalent à hauteur de la fondation")
        '
        'Textfck
        '
        Me.Textfck.Location = New System.Drawing.Point(263, 17)
        Me.Textfck.Name = "Textfck"
        Me.Textfck.Size = New System.Drawing.Size(50, 20)
        Me.Textfck.TabIndex = 1
        Me.Textfck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Textfck, "Résistance caractéristique à la compression à 28 jours sur cylindre")
        '
        'TextHcal
        '
        Me.TextHcal.Location = New System.Drawing.Point(244, 89)
        Me.TextHcal.Name = "TextHcal"
        Me.TextHcal.Size = New System.Drawing.Size(50, 20)
        Me.TextHcal.TabIndex = 8
        Me.TextHcal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextHcal, "généralement prise égale à 30mm, ne doit pas être inférieure à 10mm")
        '
        'Textfcmort
        '
        Me.Textfcmort.Location = New System.Drawing.Point(168, 35)
        Me.Textfcmort.Name = "Textfcmort"
        Me.Textfcmort.Size = New System.Drawing.Size(50, 20)
        Me.Textfcmort.TabIndex = 7
        Me.Textfcmort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Textfcmort, "Résistance caractéristique à la compression à 28 jours sur cylindre")
        '
        'TextAc
        '
        Me.TextAc.Location = New System.Drawing.Point(471, 275)
        Me.TextAc.Name = "TextAc"
        Me.TextAc.Size = New System.Drawing.Size(64, 20)
        Me.TextAc.TabIndex = 128
        Me.TextAc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextAc, "Gorge de la soudure")
        '
        'BtnNotedeCalcul
        '
        Me.BtnNotedeCalcul.Enabled = False
        Me.BtnNotedeCalcul.Location = New System.Drawing.Point(255, 4)
        Me.BtnNotedeCalcul.Name = "BtnNotedeCalcul"
        Me.BtnNotedeCalcul.Size = New System.Drawing.Size(107, 23)
        Me.BtnNotedeCalcul.TabIndex = 102
        Me.BtnNotedeCalcul.Text = "Note de calcul"
        Me.ToolTip1.SetToolTip(Me.BtnNotedeCalcul, "Cliquez sur le bouton pour afficher la note de calcul")
        Me.BtnNotedeCalcul.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TbResult1
        '
        Me.TbResult1.Controls.Add(Me.Label79)
        Me.TbResult1.Controls.Add(Me.Pb2)
        Me.TbResult1.Controls.Add(Me.Pb1)
        Me.TbResult1.Controls.Add(Me.lblLeq)
        Me.TbResult1.Controls.Add(Me.Label108)
        Me.TbResult1.Controls.Add(Me.Label109)
        Me.TbResult1.Controls.Add(Me.lblTige)
        Me.TbResult1.Controls.Add(Me.LblChapTige)
        Me.TbResult1.Controls.Add(Me.lblHf)
        Me.TbResult1.Controls.Add(Me.Label87)
        Me.TbResult1.Controls.Add(Me.Label85)
        Me.TbResult1.Controls.Add(Me.Label84)
        Me.TbResult1.Controls.Add(Me.lblNcEd)
        Me.TbResult1.Controls.Add(Me.lblNcrd)
        Me.TbResult1.Controls.Add(Me.Label82)
        Me.TbResult1.Controls.Add(Me.Label81)
        Me.TbResult1.Controls.Add(Me.Label80)
        Me.TbResult1.Controls.Add(Me.LblPlatine)
        Me.TbResult1.Location = New System.Drawing.Point(4, 22)
        Me.TbResult1.Name = "TbResult1"
        Me.TbResult1.Size = New System.Drawing.Size(636, 312)
        Me.TbResult1.TabIndex = 2
        Me.TbResult1.Text = "Résultat (1)"
        Me.TbResult1.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(3, 290)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(625, 13)
        Me.Label79.TabIndex = 91
        Me.Label79.Text = "Le présent affichage ne donne que les résultats principaux. Pour plus de précisio" &
    "ns, veuillez cliquer sur le bouton ""Note de Calcul"". "
        '
        'Pb2
        '
        Me.Pb2.Image = CType(resources.GetObject("Pb2.Image"), System.Drawing.Image)
        Me.Pb2.Location = New System.Drawing.Point(274, 79)
        Me.Pb2.Name = "Pb2"
        Me.Pb2.Size = New System.Drawing.Size(16, 16)
        Me.Pb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb2.TabIndex = 86
        Me.Pb2.TabStop = False
        '
        'Pb1
        '
        Me.Pb1.Image = CType(resources.GetObject("Pb1.Image"), System.Drawing.Image)
        Me.Pb1.Location = New System.Drawing.Point(416, 56)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(16, 16)
        Me.Pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb1.TabIndex = 85
        Me.Pb1.TabStop = False
        '
        'lblLeq
        '
        Me.lblLeq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLeq.Location = New System.Drawing.Point(155, 157)
        Me.lblLeq.Name = "lblLeq"
        Me.lblLeq.Size = New System.Drawing.Size(47, 15)
        Me.lblLeq.TabIndex = 83
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(208, 158)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(15, 13)
        Me.Label108.TabIndex = 82
        Me.Label108.Text = "m"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(4, 158)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(145, 13)
        Me.Label109.TabIndex = 81
        Me.Label109.Text = "Longueur d'ancrage minimal :"
        '
        'lblTige
        '
        Me.lblTige.AutoSize = True
        Me.lblTige.Location = New System.Drawing.Point(4, 128)
        Me.lblTige.Name = "lblTige"
        Me.lblTige.Size = New System.Drawing.Size(187, 13)
        Me.lblTige.TabIndex = 63
        Me.lblTige.Text = "1 - Vérification de la platine à la flexion"
        '
        'LblChapTige
        '
        Me.LblChapTige.AutoSize = True
        Me.LblChapTige.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChapTige.Location = New System.Drawing.Point(3, 103)
        Me.LblChapTige.Name = "LblChapTige"
        Me.LblChapTige.Size = New System.Drawing.Size(238, 13)
        Me.LblChapTige.TabIndex = 62
        Me.LblChapTige.Text = "Prédimensionnement des tiges d'ancrage"
        '
        'lblHf
        '
        Me.lblHf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHf.Location = New System.Drawing.Point(200, 80)
        Me.lblHf.Name = "lblHf"
        Me.lblHf.Size = New System.Drawing.Size(47, 15)
        Me.lblHf.TabIndex = 61
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(253, 81)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(15, 13)
        Me.Label87.TabIndex = 60
        Me.Label87.Text = "m"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(15, 80)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(176, 13)
        Me.Label85.TabIndex = 59
        Me.Label85.Text = "Hauteur minimale de fondation: Hf ="
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(385, 56)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(25, 13)
        Me.Label84.TabIndex = 58
        Me.Label84.Text = "KN "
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
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(253, 56)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(73, 13)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "KN > NcEd = "
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(3, 56)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(188, 13)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Résistance à la compression : NcRd ="
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(3, 32)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(246, 13)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "Prédimensionnement de la plaque d'assise"
        '
        'LblPlatine
        '
        Me.LblPlatine.AutoSize = True
        Me.LblPlatine.Location = New System.Drawing.Point(3, 9)
        Me.LblPlatine.Name = "LblPlatine"
        Me.LblPlatine.Size = New System.Drawing.Size(150, 13)
        Me.LblPlatine.TabIndex = 0
        Me.LblPlatine.Text = "Dimensions de la platine: Hp ="
        '
        'TbPlatineBeche
        '
        Me.TbPlatineBeche.Controls.Add(Me.TextLc)
        Me.TbPlatineBeche.Controls.Add(Me.Label93)
        Me.TbPlatineBeche.Controls.Add(Me.Label96)
        Me.TbPlatineBeche.Controls.Add(Me.RbtnRigiditeAutreCas)
        Me.TbPlatineBeche.Controls.Add(Me.RbtnRigiditeContrevente)
        Me.TbPlatineBeche.Controls.Add(Me.GroupBox5)
        Me.TbPlatineBeche.Controls.Add(Me.GroupBox1)
        Me.TbPlatineBeche.Location = New System.Drawing.Point(4, 22)
        Me.TbPlatineBeche.Name = "TbPlatineBeche"
        Me.TbPlatineBeche.Padding = New System.Windows.Forms.Padding(3)
        Me.TbPlatineBeche.Size = New System.Drawing.Size(636, 312)
        Me.TbPlatineBeche.TabIndex = 0
        Me.TbPlatineBeche.Text = "Platine/Bèche/Rigidité"
        Me.TbPlatineBeche.UseVisualStyleBackColor = True
        '
        'TextLc
        '
        Me.TextLc.Location = New System.Drawing.Point(426, 251)
        Me.TextLc.Name = "TextLc"
        Me.TextLc.Size = New System.Drawing.Size(50, 20)
        Me.TextLc.TabIndex = 14
        Me.TextLc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(482, 254)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 13)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "(mm)"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(283, 254)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(137, 13)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "Hauteur d'étage du poteau:"
        '
        'RbtnRigiditeAutreCas
        '
        Me.RbtnRigiditeAutreCas.AutoSize = True
        Me.RbtnRigiditeAutreCas.Location = New System.Drawing.Point(285, 221)
        Me.RbtnRigiditeAutreCas.Name = "RbtnRigiditeAutreCas"
        Me.RbtnRigiditeAutreCas.Size = New System.Drawing.Size(70, 17)
        Me.RbtnRigiditeAutreCas.TabIndex = 13
        Me.RbtnRigiditeAutreCas.TabStop = True
        Me.RbtnRigiditeAutreCas.Text = "Autre cas"
        Me.RbtnRigiditeAutreCas.UseVisualStyleBackColor = True
        '
        'RbtnRigiditeContrevente
        '
        Me.RbtnRigiditeContrevente.Location = New System.Drawing.Point(285, 169)
        Me.RbtnRigiditeContrevente.Name = "RbtnRigiditeContrevente"
        Me.RbtnRigiditeContrevente.Size = New System.Drawing.Size(345, 46)
        Me.RbtnRigiditeContrevente.TabIndex = 12
        Me.RbtnRigiditeContrevente.TabStop = True
        Me.RbtnRigiditeContrevente.Text = "Ossature ou le système de contreventement réduit le déplacement horizontal d'au m" &
    "oins 80% et ou les effets des déformations peuvent être négligés"
        Me.RbtnRigiditeContrevente.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkbautobeche)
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
        Me.GroupBox5.Size = New System.Drawing.Size(360, 157)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Bêche:"
        '
        'chkbautobeche
        '
        Me.chkbautobeche.AutoSize = True
        Me.chkbautobeche.Location = New System.Drawing.Point(76, 134)
        Me.chkbautobeche.Name = "chkbautobeche"
        Me.chkbautobeche.Size = New System.Drawing.Size(233, 17)
        Me.chkbautobeche.TabIndex = 7
        Me.chkbautobeche.Text = "Déterminées automatiquement par le logiciel"
        Me.chkbautobeche.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(5, 80)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 13)
        Me.Label75.TabIndex = 138
        Me.Label75.Text = "Limite élastique:"
        '
        'CbfyBeche
        '
        Me.CbfyBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbfyBeche.FormattingEnabled = True
        Me.CbfyBeche.Items.AddRange(New Object() {"S 235", "S 275", "S 355", "S 420", "S 460"})
        Me.CbfyBeche.Location = New System.Drawing.Point(93, 76)
        Me.CbfyBeche.Name = "CbfyBeche"
        Me.CbfyBeche.Size = New System.Drawing.Size(97, 21)
        Me.CbfyBeche.TabIndex = 10
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(234, 25)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 72)
        Me.PictureBox2.TabIndex = 136
        Me.PictureBox2.TabStop = False
        '
        'Textdn
        '
        Me.Textdn.Location = New System.Drawing.Point(93, 104)
        Me.Textdn.Name = "Textdn"
        Me.Textdn.Size = New System.Drawing.Size(50, 20)
        Me.Textdn.TabIndex = 11
        Me.Textdn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(163, 107)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 13)
        Me.Label66.TabIndex = 134
        Me.Label66.Text = "(mm)"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(10, 107)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(77, 13)
        Me.Label67.TabIndex = 133
        Me.Label67.Text = "Profondeur: dn"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(41, 21)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(45, 13)
        Me.Label65.TabIndex = 132
        Me.Label65.Text = "Modèle:"
        '
        'CbModBeche
        '
        Me.CbModBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbModBeche.FormattingEnabled = True
        Me.CbModBeche.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CbModBeche.Location = New System.Drawing.Point(93, 18)
        Me.CbModBeche.Name = "CbModBeche"
        Me.CbModBeche.Size = New System.Drawing.Size(74, 21)
        Me.CbModBeche.TabIndex = 8
        '
        'CbTypeBeche
        '
        Me.CbTypeBeche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTypeBeche.FormattingEnabled = True
        Me.CbTypeBeche.Location = New System.Drawing.Point(93, 45)
        Me.CbTypeBeche.Name = "CbTypeBeche"
        Me.CbTypeBeche.Size = New System.Drawing.Size(74, 21)
        Me.CbTypeBeche.TabIndex = 9
        '
        'Label64
        '
        Me.Label64.AutoSize = True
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
        Me.GroupBox1.Size = New System.Drawing.Size(257, 281)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Caractéristiques mécaniques de la platine:"
        '
        'ChkbAutoPlatine
        '
        Me.ChkbAutoPlatine.AutoSize = True
        Me.ChkbAutoPlatine.Location = New System.Drawing.Point(6, 25)
        Me.ChkbAutoPlatine.Name = "ChkbAutoPlatine"
        Me.ChkbAutoPlatine.Size = New System.Drawing.Size(233, 17)
        Me.ChkbAutoPlatine.TabIndex = 1
        Me.ChkbAutoPlatine.Text = "Déterminées automatiquement par le logiciel"
        Me.ChkbAutoPlatine.UseVisualStyleBackColor = True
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
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Platine :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "Limite élastique:"
        '
        'CbfyPlatine
        '
        Me.CbfyPlatine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbfyPlatine.FormattingEnabled = True
        Me.CbfyPlatine.Items.AddRange(New Object() {"S 235", "S 275", "S 355", "S 420", "S 460"})
        Me.CbfyPlatine.Location = New System.Drawing.Point(129, 102)
        Me.CbfyPlatine.Name = "CbfyPlatine"
        Me.CbfyPlatine.Size = New System.Drawing.Size(75, 21)
        Me.CbfyPlatine.TabIndex = 5
        '
        'Textawc
        '
        Me.Textawc.Location = New System.Drawing.Point(129, 144)
        Me.Textawc.Name = "Textawc"
        Me.Textawc.Size = New System.Drawing.Size(75, 20)
        Me.Textawc.TabIndex = 6
        Me.Textawc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(210, 147)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 13)
        Me.Label76.TabIndex = 10
        Me.Label76.Text = "(mm)"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(6, 126)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(117, 55)
        Me.Label77.TabIndex = 8
        Me.Label77.Text = "Gorge de soudure d'angle entre âme poteau et platine: awc"
        '
        'Texthp
        '
        Me.Texthp.Location = New System.Drawing.Point(129, 48)
        Me.Texthp.Name = "Texthp"
        Me.Texthp.Size = New System.Drawing.Size(75, 20)
        Me.Texthp.TabIndex = 3
        Me.Texthp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBp
        '
        Me.TextBp.Location = New System.Drawing.Point(129, 74)
        Me.TextBp.Name = "TextBp"
        Me.TextBp.Size = New System.Drawing.Size(75, 20)
        Me.TextBp.TabIndex = 4
        Me.TextBp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttp
        '
        Me.Texttp.Location = New System.Drawing.Point(129, 22)
        Me.Texttp.Name = "Texttp"
        Me.Texttp.Size = New System.Drawing.Size(75, 20)
        Me.Texttp.TabIndex = 2
        Me.Texttp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "(mm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "(mm)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "(mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Largeur : bp"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Hauteur : hp"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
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
        Me.TbFondation.UseVisualStyleBackColor = True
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
        Me.GroupBox3.TabStop = False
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
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Résistance caractéristique du mortier :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(224, 40)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 13)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "(MPa)"
        '
        'RbtnMortFc
        '
        Me.RbtnMortFc.AutoSize = True
        Me.RbtnMortFc.Location = New System.Drawing.Point(6, 36)
        Me.RbtnMortFc.Name = "RbtnMortFc"
        Me.RbtnMortFc.Size = New System.Drawing.Size(142, 17)
        Me.RbtnMortFc.TabIndex = 6
        Me.RbtnMortFc.TabStop = True
        Me.RbtnMortFc.Text = "Suivant valeur suivante :"
        Me.RbtnMortFc.UseVisualStyleBackColor = True
        '
        'RbtnMortIdBeton
        '
        Me.RbtnMortIdBeton.AutoSize = True
        Me.RbtnMortIdBeton.Location = New System.Drawing.Point(6, 19)
        Me.RbtnMortIdBeton.Name = "RbtnMortIdBeton"
        Me.RbtnMortIdBeton.Size = New System.Drawing.Size(114, 17)
        Me.RbtnMortIdBeton.TabIndex = 5
        Me.RbtnMortIdBeton.TabStop = True
        Me.RbtnMortIdBeton.Text = "Identique au béton"
        Me.RbtnMortIdBeton.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Hauteur de calage du mortier de scellement :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(300, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "(mm)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(319, 91)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 13)
        Me.Label48.TabIndex = 25
        Me.Label48.Text = "(mm)"
        '
        'RbtnHf
        '
        Me.RbtnHf.AutoSize = True
        Me.RbtnHf.Location = New System.Drawing.Point(19, 89)
        Me.RbtnHf.Name = "RbtnHf"
        Me.RbtnHf.Size = New System.Drawing.Size(231, 17)
        Me.RbtnHf.TabIndex = 3
        Me.RbtnHf.TabStop = True
        Me.RbtnHf.Text = "Ne devra pas dépasser une profondeur de :"
        Me.RbtnHf.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(319, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "(MPa)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Résistance caractéristique du béton : fck"
        '
        'TbPoteau
        '
        Me.TbPoteau.Controls.Add(Me.Label78)
        Me.TbPoteau.Controls.Add(Me.TextAc)
        Me.TbPoteau.Controls.Add(Me.Texttf1)
        Me.TbPoteau.Controls.Add(Me.Texttf)
        Me.TbPoteau.Controls.Add(Me.Texttw)
        Me.TbPoteau.Controls.Add(Me.Textb1)
        Me.TbPoteau.Controls.Add(Me.Textb)
        Me.TbPoteau.Controls.Add(Me.Texth)
        Me.TbPoteau.Controls.Add(Me.Label72)
        Me.TbPoteau.Controls.Add(Me.Label74)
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
        Me.TbPoteau.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(57, 211)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(130, 18)
        Me.Label78.TabIndex = 146
        Me.Label78.Text = "Limite élasticité du PRS:"
        '
        'Texttf1
        '
        Me.Texttf1.Enabled = False
        Me.Texttf1.Location = New System.Drawing.Point(471, 214)
        Me.Texttf1.Name = "Texttf1"
        Me.Texttf1.Size = New System.Drawing.Size(64, 20)
        Me.Texttf1.TabIndex = 126
        Me.Texttf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttf
        '
        Me.Texttf.Location = New System.Drawing.Point(471, 148)
        Me.Texttf.Name = "Texttf"
        Me.Texttf.Size = New System.Drawing.Size(64, 20)
        Me.Texttf.TabIndex = 124
        Me.Texttf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texttw
        '
        Me.Texttw.Location = New System.Drawing.Point(471, 249)
        Me.Texttw.Name = "Texttw"
        Me.Texttw.Size = New System.Drawing.Size(64, 20)
        Me.Texttw.TabIndex = 127
        Me.Texttw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Textb1
        '
        Me.Textb1.Enabled = False
        Me.Textb1.Location = New System.Drawing.Point(471, 181)
        Me.Textb1.Name = "Textb1"
        Me.Textb1.Size = New System.Drawing.Size(64, 20)
        Me.Textb1.TabIndex = 125
        Me.Textb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Textb
        '
        Me.Textb.Location = New System.Drawing.Point(471, 115)
        Me.Textb.Name = "Textb"
        Me.Textb.Size = New System.Drawing.Size(64, 20)
        Me.Textb.TabIndex = 123
        Me.Textb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Texth
        '
        Me.Texth.Location = New System.Drawing.Point(471, 82)
        Me.Texth.Name = "Texth"
        Me.Texth.Size = New System.Drawing.Size(64, 20)
        Me.Texth.TabIndex = 122
        Me.Texth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(541, 278)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 13)
        Me.Label72.TabIndex = 145
        Me.Label72.Text = "(mm)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(444, 278)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(22, 13)
        Me.Label74.TabIndex = 144
        Me.Label74.Text = "ac:"
        '
        'CbAcierPRS
        '
        Me.CbAcierPRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierPRS.FormattingEnabled = True
        Me.CbAcierPRS.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CbAcierPRS.Location = New System.Drawing.Point(57, 232)
        Me.CbAcierPRS.Name = "CbAcierPRS"
        Me.CbAcierPRS.Size = New System.Drawing.Size(130, 21)
        Me.CbAcierPRS.TabIndex = 121
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(541, 217)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 13)
        Me.Label49.TabIndex = 142
        Me.Label49.Text = "(mm)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(541, 151)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 13)
        Me.Label50.TabIndex = 141
        Me.Label50.Text = "(mm)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(541, 252)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 13)
        Me.Label51.TabIndex = 140
        Me.Label51.Text = "(mm)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(541, 184)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 13)
        Me.Label52.TabIndex = 139
        Me.Label52.Text = "(mm)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(541, 118)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 13)
        Me.Label53.TabIndex = 138
        Me.Label53.Text = "(mm)"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(72, 94)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(101, 86)
        Me.Label54.TabIndex = 137
        Me.Label54.Text = "Profilé en I, monosymétrique si b ou tf different de b1 ou tf1 et bisymétrique si " &
    "identique"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(541, 85)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 13)
        Me.Label55.TabIndex = 136
        Me.Label55.Text = "(mm)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(443, 217)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 13)
        Me.Label56.TabIndex = 135
        Me.Label56.Text = "tf1:"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(449, 151)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 13)
        Me.Label57.TabIndex = 134
        Me.Label57.Text = "tf:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(444, 252)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 13)
        Me.Label58.TabIndex = 133
        Me.Label58.Text = "tw:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(443, 184)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 13)
        Me.Label59.TabIndex = 132
        Me.Label59.Text = "b1:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(449, 118)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 13)
        Me.Label60.TabIndex = 131
        Me.Label60.Text = "b:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(449, 85)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(16, 13)
        Me.Label61.TabIndex = 130
        Me.Label61.Text = "h:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(197, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 242)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 129
        Me.PictureBox1.TabStop = False
        '
        'RbtnPRS
        '
        Me.RbtnPRS.AutoSize = True
        Me.RbtnPRS.Location = New System.Drawing.Point(57, 53)
        Me.RbtnPRS.Name = "RbtnPRS"
        Me.RbtnPRS.Size = New System.Drawing.Size(71, 17)
        Me.RbtnPRS.TabIndex = 120
        Me.RbtnPRS.Text = "PRS en I:"
        Me.RbtnPRS.UseVisualStyleBackColor = True
        '
        'rbtnIPHE
        '
        Me.rbtnIPHE.AutoSize = True
        Me.rbtnIPHE.Location = New System.Drawing.Point(57, 17)
        Me.rbtnIPHE.Name = "rbtnIPHE"
        Me.rbtnIPHE.Size = New System.Drawing.Size(157, 17)
        Me.rbtnIPHE.TabIndex = 116
        Me.rbtnIPHE.Text = "Profilé normalisé  -  Modèle :"
        Me.rbtnIPHE.UseVisualStyleBackColor = True
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CBMod.Location = New System.Drawing.Point(220, 16)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(63, 21)
        Me.CBMod.TabIndex = 117
        '
        'CBacier
        '
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacier.FormattingEnabled = True
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacier.Location = New System.Drawing.Point(452, 16)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(130, 21)
        Me.CBacier.TabIndex = 119
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = True
        Me.CBDim.Items.AddRange(New Object() {"80", "100", "120", "140", "160"})
        Me.CBDim.Location = New System.Drawing.Point(335, 16)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(91, 21)
        Me.CBDim.TabIndex = 118
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(298, 19)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 13)
        Me.Label62.TabIndex = 128
        Me.Label62.Text = "Type"
        '
        'TbEffort
        '
        Me.TbEffort.Controls.Add(Me.Label97)
        Me.TbEffort.Controls.Add(Me.Label47)
        Me.TbEffort.Controls.Add(Me.Label46)
        Me.TbEffort.Controls.Add(Me.Label45)
        Me.TbEffort.Controls.Add(Me.Label44)
        Me.TbEffort.Controls.Add(Me.Label43)
        Me.TbEffort.Controls.Add(Me.Label42)
        Me.TbEffort.Controls.Add(Me.Label41)
        Me.TbEffort.Controls.Add(Me.Label40)
        Me.TbEffort.Controls.Add(Me.TextVed4)
        Me.TbEffort.Controls.Add(Me.TextNed4)
        Me.TbEffort.Controls.Add(Me.TextMed3)
        Me.TbEffort.Controls.Add(Me.TextVedMax)
        Me.TbEffort.Controls.Add(Me.TextMed4)
        Me.TbEffort.Controls.Add(Me.TextNed3)
        Me.TbEffort.Controls.Add(Me.TextMed2)
        Me.TbEffort.Controls.Add(Me.TextVed2)
        Me.TbEffort.Controls.Add(Me.TextVed1)
        Me.TbEffort.Controls.Add(Me.TextNced)
        Me.TbEffort.Controls.Add(Me.TextMed1)
        Me.TbEffort.Controls.Add(Me.TextNted)
        Me.TbEffort.Controls.Add(Me.Label39)
        Me.TbEffort.Controls.Add(Me.Label38)
        Me.TbEffort.Controls.Add(Me.Label35)
        Me.TbEffort.Controls.Add(Me.Label36)
        Me.TbEffort.Controls.Add(Me.Label34)
        Me.TbEffort.Controls.Add(Me.Label33)
        Me.TbEffort.Controls.Add(Me.Label25)
        Me.TbEffort.Controls.Add(Me.Label26)
        Me.TbEffort.Controls.Add(Me.Label28)
        Me.TbEffort.Controls.Add(Me.Label29)
        Me.TbEffort.Controls.Add(Me.Label30)
        Me.TbEffort.Controls.Add(Me.Label31)
        Me.TbEffort.Controls.Add(Me.Label32)
        Me.TbEffort.Controls.Add(Me.Label21)
        Me.TbEffort.Controls.Add(Me.Label22)
        Me.TbEffort.Controls.Add(Me.Label23)
        Me.TbEffort.Controls.Add(Me.Label24)
        Me.TbEffort.Controls.Add(Me.Label15)
        Me.TbEffort.Controls.Add(Me.Label16)
        Me.TbEffort.Controls.Add(Me.Label14)
        Me.TbEffort.Controls.Add(Me.Label13)
        Me.TbEffort.Location = New System.Drawing.Point(4, 22)
        Me.TbEffort.Name = "TbEffort"
        Me.TbEffort.Size = New System.Drawing.Size(636, 312)
        Me.TbEffort.TabIndex = 3
        Me.TbEffort.Text = "Efforts"
        Me.TbEffort.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(9, 287)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(600, 13)
        Me.Label97.TabIndex = 43
        Me.Label97.Text = "Nota: Pour les efforts normaux, une compression est définie positive et une tract" &
    "ion est définie négative."
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(289, 248)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(28, 13)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "(KN)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(289, 185)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "(KN)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(135, 248)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(28, 13)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "(KN)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(135, 185)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(28, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "(KN)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(289, 118)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(28, 13)
        Me.Label43.TabIndex = 38
        Me.Label43.Text = "(KN)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(135, 118)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 13)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "(KN)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(449, 185)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 13)
        Me.Label41.TabIndex = 36
        Me.Label41.Text = "(KN.m)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(449, 118)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 13)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "(KN.m)"
        '
        'TextVed4
        '
        Me.TextVed4.Location = New System.Drawing.Point(234, 245)
        Me.TextVed4.Name = "TextVed4"
        Me.TextVed4.Size = New System.Drawing.Size(49, 20)
        Me.TextVed4.TabIndex = 10
        Me.TextVed4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNed4
        '
        Me.TextNed4.Location = New System.Drawing.Point(77, 245)
        Me.TextNed4.Name = "TextNed4"
        Me.TextNed4.Size = New System.Drawing.Size(49, 20)
        Me.TextNed4.TabIndex = 9
        Me.TextNed4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextMed3
        '
        Me.TextMed3.Location = New System.Drawing.Point(394, 182)
        Me.TextMed3.Name = "TextMed3"
        Me.TextMed3.Size = New System.Drawing.Size(49, 20)
        Me.TextMed3.TabIndex = 8
        Me.TextMed3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVedMax
        '
        Me.TextVedMax.Location = New System.Drawing.Point(234, 182)
        Me.TextVedMax.Name = "TextVedMax"
        Me.TextVedMax.Size = New System.Drawing.Size(49, 20)
        Me.TextVedMax.TabIndex = 7
        Me.TextVedMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextMed4
        '
        Me.TextMed4.Location = New System.Drawing.Point(394, 245)
        Me.TextMed4.Name = "TextMed4"
        Me.TextMed4.Size = New System.Drawing.Size(49, 20)
        Me.TextMed4.TabIndex = 11
        Me.TextMed4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNed3
        '
        Me.TextNed3.Location = New System.Drawing.Point(77, 182)
        Me.TextNed3.Name = "TextNed3"
        Me.TextNed3.Size = New System.Drawing.Size(49, 20)
        Me.TextNed3.TabIndex = 6
        Me.TextNed3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextMed2
        '
        Me.TextMed2.Location = New System.Drawing.Point(394, 115)
        Me.TextMed2.Name = "TextMed2"
        Me.TextMed2.Size = New System.Drawing.Size(49, 20)
        Me.TextMed2.TabIndex = 5
        Me.TextMed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVed2
        '
        Me.TextVed2.Location = New System.Drawing.Point(234, 115)
        Me.TextVed2.Name = "TextVed2"
        Me.TextVed2.Size = New System.Drawing.Size(49, 20)
        Me.TextVed2.TabIndex = 4
        Me.TextVed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextVed1
        '
        Me.TextVed1.Location = New System.Drawing.Point(234, 56)
        Me.TextVed1.Name = "TextVed1"
        Me.TextVed1.Size = New System.Drawing.Size(49, 20)
        Me.TextVed1.TabIndex = 1
        Me.TextVed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNced
        '
        Me.TextNced.Location = New System.Drawing.Point(80, 56)
        Me.TextNced.Name = "TextNced"
        Me.TextNced.Size = New System.Drawing.Size(49, 20)
        Me.TextNced.TabIndex = 0
        Me.TextNced.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextMed1
        '
        Me.TextMed1.Location = New System.Drawing.Point(394, 56)
        Me.TextMed1.Name = "TextMed1"
        Me.TextMed1.Size = New System.Drawing.Size(49, 20)
        Me.TextMed1.TabIndex = 2
        Me.TextMed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextNted
        '
        Me.TextNted.Location = New System.Drawing.Point(77, 115)
        Me.TextNted.Name = "TextNted"
        Me.TextNted.Size = New System.Drawing.Size(49, 20)
        Me.TextNted.TabIndex = 3
        Me.TextNted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(449, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 13)
        Me.Label39.TabIndex = 30
        Me.Label39.Text = "(KN.m)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(135, 59)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 29
        Me.Label38.Text = "(KN)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(201, 248)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "VEd"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(37, 248)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "NEd"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(201, 185)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "VEd"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(359, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 13)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "MEd"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(449, 248)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "(KN.m)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(289, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "(KN)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(37, 185)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "NEd"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(438, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "2 - Combinaison conduisant à l'effort de traction maximal (ou effort de compressi" &
    "on minimal) :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(359, 185)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "MEd"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(359, 118)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "MEd"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(359, 59)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "MEd"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(201, 118)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "VEd"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(201, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "VEd"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(9, 216)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(289, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "4 - Combinaison conduisant  au moment de flexion maximal :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(300, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "1 - Combinaison conduisant à l'effort de compression maximal :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(37, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Nt,Ed"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(37, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Nc,Ed"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(295, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "3 - Combinaison conduisant à l'effort de cisaillement maximal :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(237, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Sollicitations à l'Etat Limite Ultime :"
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TbEffort)
        Me.TC1.Controls.Add(Me.TbPoteau)
        Me.TC1.Controls.Add(Me.TbFondation)
        Me.TC1.Controls.Add(Me.TbPlatineBeche)
        Me.TC1.Controls.Add(Me.TbTiges)
        Me.TC1.Controls.Add(Me.TbResult1)
        Me.TC1.Controls.Add(Me.TbResult2)
        Me.TC1.Controls.Add(Me.TbResult3)
        Me.TC1.Location = New System.Drawing.Point(12, 34)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(644, 338)
        Me.TC1.TabIndex = 0
        '
        'TbTiges
        '
        Me.TbTiges.Controls.Add(Me.Label92)
        Me.TbTiges.Controls.Add(Me.Label86)
        Me.TbTiges.Controls.Add(Me.Label83)
        Me.TbTiges.Controls.Add(Me.Textex)
        Me.TbTiges.Controls.Add(Me.Label27)
        Me.TbTiges.Controls.Add(Me.Textm)
        Me.TbTiges.Controls.Add(Me.Label8)
        Me.TbTiges.Controls.Add(Me.ChkbAutoTige)
        Me.TbTiges.Controls.Add(Me.CbnbTige)
        Me.TbTiges.Controls.Add(Me.CbModelBoulon)
        Me.TbTiges.Controls.Add(Me.CbNuance)
        Me.TbTiges.Controls.Add(Me.PictureBox3)
        Me.TbTiges.Controls.Add(Me.Label73)
        Me.TbTiges.Controls.Add(Me.TextEtige)
        Me.TbTiges.Controls.Add(Me.Label68)
        Me.TbTiges.Controls.Add(Me.Label69)
        Me.TbTiges.Controls.Add(Me.Label70)
        Me.TbTiges.Controls.Add(Me.Label71)
        Me.TbTiges.Location = New System.Drawing.Point(4, 22)
        Me.TbTiges.Name = "TbTiges"
        Me.TbTiges.Padding = New System.Windows.Forms.Padding(3)
        Me.TbTiges.Size = New System.Drawing.Size(636, 312)
        Me.TbTiges.TabIndex = 7
        Me.TbTiges.Text = "Tiges"
        Me.TbTiges.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(71, 192)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(24, 13)
        Me.Label92.TabIndex = 120
        Me.Label92.Text = "ex :"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(74, 228)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(21, 13)
        Me.Label86.TabIndex = 119
        Me.Label86.Text = "m :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(166, 192)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(29, 13)
        Me.Label83.TabIndex = 118
        Me.Label83.Text = "(mm)"
        '
        'Textex
        '
        Me.Textex.Location = New System.Drawing.Point(110, 189)
        Me.Textex.Name = "Textex"
        Me.Textex.Size = New System.Drawing.Size(50, 20)
        Me.Textex.TabIndex = 5
        Me.Textex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(166, 228)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 116
        Me.Label27.Text = "(mm)"
        '
        'Textm
        '
        Me.Textm.Location = New System.Drawing.Point(110, 225)
        Me.Textm.Name = "Textm"
        Me.Textm.Size = New System.Drawing.Size(50, 20)
        Me.Textm.TabIndex = 6
        Me.Textm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(289, 47)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "La platine doit être symétrique: même nombre de boulons à droite qu'à gauche, boul" &
    "ons identique à droite et à gauche, espacements identiques à droite et à gauche."
        '
        'ChkbAutoTige
        '
        Me.ChkbAutoTige.AutoSize = True
        Me.ChkbAutoTige.Location = New System.Drawing.Point(303, 206)
        Me.ChkbAutoTige.Name = "ChkbAutoTige"
        Me.ChkbAutoTige.Size = New System.Drawing.Size(233, 17)
        Me.ChkbAutoTige.TabIndex = 1
        Me.ChkbAutoTige.Text = "Déterminées automatiquement par le logiciel"
        Me.ChkbAutoTige.UseVisualStyleBackColor = True
        '
        'CbnbTige
        '
        Me.CbnbTige.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbnbTige.FormattingEnabled = True
        Me.CbnbTige.Items.AddRange(New Object() {"2", "4"})
        Me.CbnbTige.Location = New System.Drawing.Point(110, 79)
        Me.CbnbTige.Name = "CbnbTige"
        Me.CbnbTige.Size = New System.Drawing.Size(74, 21)
        Me.CbnbTige.TabIndex = 2
        '
        'CbModelBoulon
        '
        Me.CbModelBoulon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbModelBoulon.FormattingEnabled = True
        Me.CbModelBoulon.Items.AddRange(New Object() {"M12", "M14", "M16", "M18", "M20", "M22", "M24", "M27", "M30"})
        Me.CbModelBoulon.Location = New System.Drawing.Point(110, 115)
        Me.CbModelBoulon.Name = "CbModelBoulon"
        Me.CbModelBoulon.Size = New System.Drawing.Size(74, 21)
        Me.CbModelBoulon.TabIndex = 3
        '
        'CbNuance
        '
        Me.CbNuance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNuance.FormattingEnabled = True
        Me.CbNuance.Items.AddRange(New Object() {"classe 4.6", "classe 4.8", "classe 5.6", "classe 5.8", "classe 6.8", "classe 8.8", "classe 10.9"})
        Me.CbNuance.Location = New System.Drawing.Point(110, 262)
        Me.CbNuance.Name = "CbNuance"
        Me.CbNuance.Size = New System.Drawing.Size(97, 21)
        Me.CbNuance.TabIndex = 7
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(303, 21)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(286, 128)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 112
        Me.PictureBox3.TabStop = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(166, 157)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 13)
        Me.Label73.TabIndex = 111
        Me.Label73.Text = "(mm)"
        '
        'TextEtige
        '
        Me.TextEtige.Location = New System.Drawing.Point(110, 154)
        Me.TextEtige.Name = "TextEtige"
        Me.TextEtige.Size = New System.Drawing.Size(50, 20)
        Me.TextEtige.TabIndex = 4
        Me.TextEtige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(55, 265)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(45, 13)
        Me.Label68.TabIndex = 110
        Me.Label68.Text = "Nuance"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(74, 157)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(21, 13)
        Me.Label69.TabIndex = 109
        Me.Label69.Text = "w :"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(47, 118)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 13)
        Me.Label70.TabIndex = 108
        Me.Label70.Text = "Modèle :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 82)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(87, 13)
        Me.Label71.TabIndex = 107
        Me.Label71.Text = "Nombre de tiges:"
        '
        'TbResult2
        '
        Me.TbResult2.Controls.Add(Me.lblProfilBeche)
        Me.TbResult2.Controls.Add(Me.Pb11)
        Me.TbResult2.Controls.Add(Me.Pb10)
        Me.TbResult2.Controls.Add(Me.Pb9)
        Me.TbResult2.Controls.Add(Me.Pb8)
        Me.TbResult2.Controls.Add(Me.Pb7)
        Me.TbResult2.Controls.Add(Me.Label144)
        Me.TbResult2.Controls.Add(Me.Label145)
        Me.TbResult2.Controls.Add(Me.lblnfEd2)
        Me.TbResult2.Controls.Add(Me.LblAme)
        Me.TbResult2.Controls.Add(Me.Label148)
        Me.TbResult2.Controls.Add(Me.Label149)
        Me.TbResult2.Controls.Add(Me.Label138)
        Me.TbResult2.Controls.Add(Me.Label139)
        Me.TbResult2.Controls.Add(Me.lblNtfRd)
        Me.TbResult2.Controls.Add(Me.lblnfEd1)
        Me.TbResult2.Controls.Add(Me.Label142)
        Me.TbResult2.Controls.Add(Me.Label143)
        Me.TbResult2.Controls.Add(Me.Label134)
        Me.TbResult2.Controls.Add(Me.lblMnPlRd)
        Me.TbResult2.Controls.Add(Me.lblMnEd)
        Me.TbResult2.Controls.Add(Me.Label137)
        Me.TbResult2.Controls.Add(Me.Label133)
        Me.TbResult2.Controls.Add(Me.Label132)
        Me.TbResult2.Controls.Add(Me.Label113)
        Me.TbResult2.Controls.Add(Me.lblVed2)
        Me.TbResult2.Controls.Add(Me.lblVnplRd)
        Me.TbResult2.Controls.Add(Me.Label116)
        Me.TbResult2.Controls.Add(Me.Label117)
        Me.TbResult2.Controls.Add(Me.Label118)
        Me.TbResult2.Controls.Add(Me.Label119)
        Me.TbResult2.Controls.Add(Me.Label120)
        Me.TbResult2.Controls.Add(Me.Label121)
        Me.TbResult2.Controls.Add(Me.lblVed1)
        Me.TbResult2.Controls.Add(Me.lblPress)
        Me.TbResult2.Controls.Add(Me.Label128)
        Me.TbResult2.Controls.Add(Me.Label129)
        Me.TbResult2.Controls.Add(Me.Label130)
        Me.TbResult2.Controls.Add(Me.Label131)
        Me.TbResult2.Location = New System.Drawing.Point(4, 22)
        Me.TbResult2.Name = "TbResult2"
        Me.TbResult2.Size = New System.Drawing.Size(636, 312)
        Me.TbResult2.TabIndex = 6
        Me.TbResult2.Text = "Résultat (2)"
        Me.TbResult2.UseVisualStyleBackColor = True
        '
        'lblProfilBeche
        '
        Me.lblProfilBeche.AutoSize = True
        Me.lblProfilBeche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProfilBeche.Location = New System.Drawing.Point(228, 25)
        Me.lblProfilBeche.Name = "lblProfilBeche"
        Me.lblProfilBeche.Size = New System.Drawing.Size(154, 15)
        Me.lblProfilBeche.TabIndex = 131
        Me.lblProfilBeche.Text = "Profilé HEB 180   -   dn 150mm"
        '
        'Pb11
        '
        Me.Pb11.Image = CType(resources.GetObject("Pb11.Image"), System.Drawing.Image)
        Me.Pb11.Location = New System.Drawing.Point(599, 256)
        Me.Pb11.Name = "Pb11"
        Me.Pb11.Size = New System.Drawing.Size(16, 16)
        Me.Pb11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb11.TabIndex = 129
        Me.Pb11.TabStop = False
        '
        'Pb10
        '
        Me.Pb10.Image = CType(resources.GetObject("Pb10.Image"), System.Drawing.Image)
        Me.Pb10.Location = New System.Drawing.Point(527, 225)
        Me.Pb10.Name = "Pb10"
        Me.Pb10.Size = New System.Drawing.Size(16, 16)
        Me.Pb10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb10.TabIndex = 128
        Me.Pb10.TabStop = False
        '
        'Pb9
        '
        Me.Pb9.Image = CType(resources.GetObject("Pb9.Image"), System.Drawing.Image)
        Me.Pb9.Location = New System.Drawing.Point(313, 196)
        Me.Pb9.Name = "Pb9"
        Me.Pb9.Size = New System.Drawing.Size(16, 16)
        Me.Pb9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb9.TabIndex = 127
        Me.Pb9.TabStop = False
        '
        'Pb8
        '
        Me.Pb8.Image = CType(resources.GetObject("Pb8.Image"), System.Drawing.Image)
        Me.Pb8.Location = New System.Drawing.Point(427, 114)
        Me.Pb8.Name = "Pb8"
        Me.Pb8.Size = New System.Drawing.Size(16, 16)
        Me.Pb8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb8.TabIndex = 126
        Me.Pb8.TabStop = False
        '
        'Pb7
        '
        Me.Pb7.Image = CType(resources.GetObject("Pb7.Image"), System.Drawing.Image)
        Me.Pb7.Location = New System.Drawing.Point(596, 64)
        Me.Pb7.Name = "Pb7"
        Me.Pb7.Size = New System.Drawing.Size(16, 16)
        Me.Pb7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pb7.TabIndex = 125
        Me.Pb7.TabStop = False
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(568, 258)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(25, 13)
        Me.Label144.TabIndex = 123
        Me.Label144.Text = "KN "
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(7, 258)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(269, 13)
        Me.Label145.TabIndex = 122
        Me.Label145.Text = "5 - Vérification de la pression locale de l'âme du poteau:"
        '
        'lblnfEd2
        '
        Me.lblnfEd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnfEd2.Location = New System.Drawing.Point(515, 257)
        Me.lblnfEd2.Name = "lblnfEd2"
        Me.lblnfEd2.Size = New System.Drawing.Size(47, 15)
        Me.lblnfEd2.TabIndex = 121
        '
        'LblAme
        '
        Me.LblAme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAme.Location = New System.Drawing.Point(389, 257)
        Me.LblAme.Name = "LblAme"
        Me.LblAme.Size = New System.Drawing.Size(47, 15)
        Me.LblAme.TabIndex = 120
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(442, 258)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(76, 13)
        Me.Label148.TabIndex = 119
        Me.Label148.Text = "KN > NnfEd = "
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(278, 258)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(104, 13)
        Me.Label149.TabIndex = 118
        Me.Label149.Text = "Pression résistante ="
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(497, 227)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(25, 13)
        Me.Label138.TabIndex = 117
        Me.Label138.Text = "KN "
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(7, 228)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(253, 13)
        Me.Label139.TabIndex = 116
        Me.Label139.Text = "4 - Vérification de la semelle de la bèche en traction:"
        '
        'lblNtfRd
        '
        Me.lblNtfRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNtfRd.Location = New System.Drawing.Point(444, 226)
        Me.lblNtfRd.Name = "lblNtfRd"
        Me.lblNtfRd.Size = New System.Drawing.Size(47, 15)
        Me.lblNtfRd.TabIndex = 115
        '
        'lblnfEd1
        '
        Me.lblnfEd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnfEd1.Location = New System.Drawing.Point(319, 226)
        Me.lblnfEd1.Name = "lblnfEd1"
        Me.lblnfEd1.Size = New System.Drawing.Size(47, 15)
        Me.lblnfEd1.TabIndex = 114
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(372, 227)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(74, 13)
        Me.Label142.TabIndex = 113
        Me.Label142.Text = "KN < NtfRd = "
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(270, 227)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(46, 13)
        Me.Label143.TabIndex = 112
        Me.Label143.Text = "NnfEd ="
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(274, 198)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(33, 13)
        Me.Label134.TabIndex = 111
        Me.Label134.Text = "KN.m"
        '
        'lblMnPlRd
        '
        Me.lblMnPlRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMnPlRd.Location = New System.Drawing.Point(221, 197)
        Me.lblMnPlRd.Name = "lblMnPlRd"
        Me.lblMnPlRd.Size = New System.Drawing.Size(47, 15)
        Me.lblMnPlRd.TabIndex = 110
        '
        'lblMnEd
        '
        Me.lblMnEd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMnEd.Location = New System.Drawing.Point(68, 197)
        Me.lblMnEd.Name = "lblMnEd"
        Me.lblMnEd.Size = New System.Drawing.Size(47, 15)
        Me.lblMnEd.TabIndex = 109
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(121, 198)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(94, 13)
        Me.Label137.TabIndex = 108
        Me.Label137.Text = "KN.m < MnplRd = "
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(370, 117)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(51, 13)
        Me.Label133.TabIndex = 107
        Me.Label133.Text = "KN (36%)"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(565, 67)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(25, 13)
        Me.Label132.TabIndex = 106
        Me.Label132.Text = "KN "
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(7, 143)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(363, 13)
        Me.Label113.TabIndex = 102
        Me.Label113.Text = "3 - Vérification interaction moment fléchissant, effort axial et effort tranchant" &
    ":"
        '
        'lblVed2
        '
        Me.lblVed2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVed2.Location = New System.Drawing.Point(317, 115)
        Me.lblVed2.Name = "lblVed2"
        Me.lblVed2.Size = New System.Drawing.Size(47, 15)
        Me.lblVed2.TabIndex = 101
        '
        'lblVnplRd
        '
        Me.lblVnplRd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVnplRd.Location = New System.Drawing.Point(185, 115)
        Me.lblVnplRd.Name = "lblVnplRd"
        Me.lblVnplRd.Size = New System.Drawing.Size(47, 15)
        Me.lblVnplRd.TabIndex = 100
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(238, 116)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(66, 13)
        Me.Label116.TabIndex = 99
        Me.Label116.Text = "KN > VEd = "
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(18, 116)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(159, 13)
        Me.Label117.TabIndex = 98
        Me.Label117.Text = "EN1993-1-1 §6.2.6(2): VnplRd ="
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(7, 91)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(264, 13)
        Me.Label118.TabIndex = 97
        Me.Label118.Text = "2 - Vérification effort tranchant dans l'âme de la bèche:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(18, 198)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(44, 13)
        Me.Label119.TabIndex = 96
        Me.Label119.Text = "MnEd ="
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(18, 168)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(332, 13)
        Me.Label120.TabIndex = 95
        Me.Label120.Text = "Ved<50%Vnplrd: interaction uniquement M-N (EN1993-1-1§6.2.10(2))"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(7, 44)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(123, 13)
        Me.Label121.TabIndex = 94
        Me.Label121.Text = "1 - Pression sur le béton:"
        '
        'lblVed1
        '
        Me.lblVed1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVed1.Location = New System.Drawing.Point(512, 66)
        Me.lblVed1.Name = "lblVed1"
        Me.lblVed1.Size = New System.Drawing.Size(47, 15)
        Me.lblVed1.TabIndex = 89
        '
        'lblPress
        '
        Me.lblPress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPress.Location = New System.Drawing.Point(387, 66)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(47, 15)
        Me.lblPress.TabIndex = 88
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(440, 67)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(66, 13)
        Me.Label128.TabIndex = 87
        Me.Label128.Text = "KN > VEd = "
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(18, 67)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(363, 13)
        Me.Label129.TabIndex = 86
        Me.Label129.Text = "Effort maximal pouvant être transmis au béton par les semelles de la bèche :"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(3, 25)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(189, 13)
        Me.Label130.TabIndex = 85
        Me.Label130.Text = "Vérification à l'Effort Tranchant:"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(3, 5)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(625, 13)
        Me.Label131.TabIndex = 84
        Me.Label131.Text = "Le présent affichage ne donne que les résultats principaux. Pour plus de précisio" &
    "ns, veuillez cliquer sur le bouton ""Note de Calcul"". "
        '
        'TbResult3
        '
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
        Me.TbResult3.TabIndex = 8
        Me.TbResult3.Text = "Résultat (3)"
        Me.TbResult3.UseVisualStyleBackColor = True
        '
        'lblGbeche
        '
        Me.lblGbeche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGbeche.Location = New System.Drawing.Point(245, 67)
        Me.lblGbeche.Name = "lblGbeche"
        Me.lblGbeche.Size = New System.Drawing.Size(47, 15)
        Me.lblGbeche.TabIndex = 112
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(301, 67)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(23, 13)
        Me.Label111.TabIndex = 111
        Me.Label111.Text = "mm"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(10, 67)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(229, 13)
        Me.Label112.TabIndex = 110
        Me.Label112.Text = "Gorge des soudures de la bèche sur la platine :"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(11, 18)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(60, 13)
        Me.Label122.TabIndex = 109
        Me.Label122.Text = "Soudures"
        '
        'lblGpoteau
        '
        Me.lblGpoteau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGpoteau.Location = New System.Drawing.Point(245, 44)
        Me.lblGpoteau.Name = "lblGpoteau"
        Me.lblGpoteau.Size = New System.Drawing.Size(47, 15)
        Me.lblGpoteau.TabIndex = 108
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(301, 45)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(23, 13)
        Me.Label124.TabIndex = 107
        Me.Label124.Text = "mm"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(11, 45)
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
        Me.ChkbAvertiss.AutoSize = True
        Me.ChkbAvertiss.Location = New System.Drawing.Point(442, 11)
        Me.ChkbAvertiss.Name = "ChkbAvertiss"
        Me.ChkbAvertiss.Size = New System.Drawing.Size(214, 17)
        Me.ChkbAvertiss.TabIndex = 101
        Me.ChkbAvertiss.Text = "Ne pas tenir compte des avertissements"
        Me.ChkbAvertiss.UseVisualStyleBackColor = True
        '
        'frmPiedEnc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 410)
        Me.Controls.Add(Me.BtnNotedeCalcul)
        Me.Controls.Add(Me.ChkbAvertiss)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.TC1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPiedEnc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pied de poteau encastré"
        Me.TbResult1.ResumeLayout(False)
        Me.TbResult1.PerformLayout()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPlatineBeche.ResumeLayout(False)
        Me.TbPlatineBeche.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TbFondation.ResumeLayout(False)
        Me.TbFondation.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TbPoteau.ResumeLayout(False)
        Me.TbPoteau.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbEffort.ResumeLayout(False)
        Me.TbEffort.PerformLayout()
        Me.TC1.ResumeLayout(False)
        Me.TbTiges.ResumeLayout(False)
        Me.TbTiges.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbResult2.ResumeLayout(False)
        Me.TbResult2.PerformLayout()
        CType(Me.Pb11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbResult3.ResumeLayout(False)
        Me.TbResult3.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
