Partial Class frmPoteau
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPoteau))
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CbAcierPRS = New System.Windows.Forms.ComboBox()
        Me.Texttf1 = New System.Windows.Forms.TextBox()
        Me.Texttf = New System.Windows.Forms.TextBox()
        Me.Texttw = New System.Windows.Forms.TextBox()
        Me.Textb1 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Textb = New System.Windows.Forms.TextBox()
        Me.Texth = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RbtnPRS = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextLc = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rbtnIPHE = New System.Windows.Forms.RadioButton()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.CBacier = New System.Windows.Forms.ComboBox()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextLcrz = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextLcry = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextLt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtVdyB = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtVdzB = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtVdyH = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtVdzH = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Textdy = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextMzEdb = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextMyEdb = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextMzEdh = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextMyEdh = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextNed = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GBDeversZ = New System.Windows.Forms.GroupBox()
        Me.RbtnQzRepartie = New System.Windows.Forms.RadioButton()
        Me.RbtnNoInterZ = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Textdz = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextMz = New System.Windows.Forms.TextBox()
        Me.RbtnMzQrepartie = New System.Windows.Forms.RadioButton()
        Me.RbtnQzPonctuel = New System.Windows.Forms.RadioButton()
        Me.RbtnMomentZ = New System.Windows.Forms.RadioButton()
        Me.GBDeversY = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtKcy4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtKcy2 = New System.Windows.Forms.TextBox()
        Me.RbtnNodevers = New System.Windows.Forms.RadioButton()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextZg2y = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextZg1y = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextMcry = New System.Windows.Forms.TextBox()
        Me.Textqy = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextC2y = New System.Windows.Forms.TextBox()
        Me.TextC1y = New System.Windows.Forms.TextBox()
        Me.RbtnAutreCharge = New System.Windows.Forms.RadioButton()
        Me.RbtnMomentCharge = New System.Windows.Forms.RadioButton()
        Me.RbtnTransver = New System.Windows.Forms.RadioButton()
        Me.RbtnMoment = New System.Windows.Forms.RadioButton()
        Me.BtnLtBeam = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BtnNoteCalcul = New System.Windows.Forms.Button()
        Me.lblResult662 = New System.Windows.Forms.Label()
        Me.lblResult661 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblPoteauEquation = New System.Windows.Forms.Label()
        Me.lblEq661 = New System.Windows.Forms.Label()
        Me.lblValidationPoteau = New System.Windows.Forms.Label()
        Me.lblNed = New System.Windows.Forms.Label()
        Me.lblnbrd = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblFlambRetenu = New System.Windows.Forms.Label()
        Me.lblredTF = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblredz = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblredy = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblncry = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblncrz = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblncrt = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblredT = New System.Windows.Forms.Label()
        Me.lblNcrTF = New System.Windows.Forms.Label()
        Me.lblNcrd = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblClasse = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.TC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GBDeversZ.SuspendLayout()
        Me.GBDeversY.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TabPage1)
        Me.TC1.Controls.Add(Me.TabPage2)
        Me.TC1.Controls.Add(Me.TabPage4)
        Me.TC1.Controls.Add(Me.TabPage3)
        Me.TC1.Location = New System.Drawing.Point(2, 12)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(784, 479)
        Me.TC1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label75)
        Me.TabPage1.Controls.Add(Me.CbAcierPRS)
        Me.TabPage1.Controls.Add(Me.Texttf1)
        Me.TabPage1.Controls.Add(Me.Texttf)
        Me.TabPage1.Controls.Add(Me.Texttw)
        Me.TabPage1.Controls.Add(Me.Textb1)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Textb)
        Me.TabPage1.Controls.Add(Me.Texth)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.RbtnPRS)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.TextLc)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.rbtnIPHE)
        Me.TabPage1.Controls.Add(Me.CBMod)
        Me.TabPage1.Controls.Add(Me.CBacier)
        Me.TabPage1.Controls.Add(Me.CBDim)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TextLcrz)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextLcry)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.TextLt)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(776, 453)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Caractéristiques géométriques"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(6, 321)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(235, 15)
        Me.Label75.TabIndex = 122
        Me.Label75.Text = "Caractéristiques géométriques du poteau:"
        '
        'CbAcierPRS
        '
        Me.CbAcierPRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierPRS.FormattingEnabled = True
        Me.CbAcierPRS.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CbAcierPRS.Location = New System.Drawing.Point(6, 226)
        Me.CbAcierPRS.Name = "CbAcierPRS"
        Me.CbAcierPRS.Size = New System.Drawing.Size(130, 21)
        Me.CbAcierPRS.TabIndex = 8
        Me.CbAcierPRS.Visible = False
        '
        'Texttf1
        '
        Me.Texttf1.Location = New System.Drawing.Point(423, 231)
        Me.Texttf1.Name = "Texttf1"
        Me.Texttf1.Size = New System.Drawing.Size(64, 20)
        Me.Texttf1.TabIndex = 6
        Me.Texttf1.Visible = False
        '
        'Texttf
        '
        Me.Texttf.Location = New System.Drawing.Point(423, 165)
        Me.Texttf.Name = "Texttf"
        Me.Texttf.Size = New System.Drawing.Size(64, 20)
        Me.Texttf.TabIndex = 4
        Me.Texttf.Visible = False
        '
        'Texttw
        '
        Me.Texttw.Location = New System.Drawing.Point(423, 266)
        Me.Texttw.Name = "Texttw"
        Me.Texttw.Size = New System.Drawing.Size(64, 20)
        Me.Texttw.TabIndex = 7
        Me.Texttw.Visible = False
        '
        'Textb1
        '
        Me.Textb1.Location = New System.Drawing.Point(423, 198)
        Me.Textb1.Name = "Textb1"
        Me.Textb1.Size = New System.Drawing.Size(64, 20)
        Me.Textb1.TabIndex = 5
        Me.Textb1.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(493, 234)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 13)
        Me.Label45.TabIndex = 115
        Me.Label45.Text = "(mm)"
        Me.Label45.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(493, 168)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 13)
        Me.Label46.TabIndex = 114
        Me.Label46.Text = "(mm)"
        Me.Label46.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(493, 269)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 13)
        Me.Label47.TabIndex = 113
        Me.Label47.Text = "(mm)"
        Me.Label47.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(493, 201)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 13)
        Me.Label48.TabIndex = 112
        Me.Label48.Text = "(mm)"
        Me.Label48.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(493, 135)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 13)
        Me.Label49.TabIndex = 111
        Me.Label49.Text = "(mm)"
        Me.Label49.Visible = False
        '
        'Textb
        '
        Me.Textb.Location = New System.Drawing.Point(423, 132)
        Me.Textb.Name = "Textb"
        Me.Textb.Size = New System.Drawing.Size(64, 20)
        Me.Textb.TabIndex = 3
        Me.Textb.Visible = False
        '
        'Texth
        '
        Me.Texth.Location = New System.Drawing.Point(423, 99)
        Me.Texth.Name = "Texth"
        Me.Texth.Size = New System.Drawing.Size(64, 20)
        Me.Texth.TabIndex = 2
        Me.Texth.Visible = False
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(24, 111)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(101, 86)
        Me.Label50.TabIndex = 108
        Me.Label50.Text = "Profilé en I, monosymétrique si b ou tf different de b1 ou tf1 et bisymétrique si " &
    "identique"
        Me.Label50.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(493, 102)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 13)
        Me.Label51.TabIndex = 107
        Me.Label51.Text = "(mm)"
        Me.Label51.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(395, 234)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 106
        Me.Label52.Text = "tf1:"
        Me.Label52.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(401, 168)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 13)
        Me.Label53.TabIndex = 105
        Me.Label53.Text = "tf:"
        Me.Label53.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(396, 269)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 13)
        Me.Label54.TabIndex = 104
        Me.Label54.Text = "tw:"
        Me.Label54.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(395, 201)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(22, 13)
        Me.Label55.TabIndex = 103
        Me.Label55.Text = "b1:"
        Me.Label55.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(401, 135)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 13)
        Me.Label56.TabIndex = 102
        Me.Label56.Text = "b:"
        Me.Label56.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(401, 102)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 13)
        Me.Label57.TabIndex = 101
        Me.Label57.Text = "h:"
        Me.Label57.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(149, 70)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 242)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 100
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'RbtnPRS
        '
        Me.RbtnPRS.AutoSize = True
        Me.RbtnPRS.Location = New System.Drawing.Point(9, 70)
        Me.RbtnPRS.Name = "RbtnPRS"
        Me.RbtnPRS.Size = New System.Drawing.Size(71, 17)
        Me.RbtnPRS.TabIndex = 1
        Me.RbtnPRS.Text = "PRS en I:"
        Me.RbtnPRS.UseVisualStyleBackColor = True
        Me.RbtnPRS.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(480, 423)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "(m)"
        '
        'TextLc
        '
        Me.TextLc.Location = New System.Drawing.Point(423, 420)
        Me.TextLc.Name = "TextLc"
        Me.TextLc.Size = New System.Drawing.Size(49, 20)
        Me.TextLc.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(171, 423)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(244, 13)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Longueur entre maintiens latéraux (Déversement) :"
        '
        'rbtnIPHE
        '
        Me.rbtnIPHE.AutoSize = True
        Me.rbtnIPHE.Location = New System.Drawing.Point(9, 21)
        Me.rbtnIPHE.Name = "rbtnIPHE"
        Me.rbtnIPHE.Size = New System.Drawing.Size(157, 17)
        Me.rbtnIPHE.TabIndex = 0
        Me.rbtnIPHE.Text = "Profilé normalisé  -  Modèle :"
        Me.rbtnIPHE.UseVisualStyleBackColor = True
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CBMod.Location = New System.Drawing.Point(167, 21)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(53, 21)
        Me.CBMod.TabIndex = 1
        '
        'CBacier
        '
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacier.FormattingEnabled = True
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacier.Location = New System.Drawing.Point(404, 22)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(130, 21)
        Me.CBacier.TabIndex = 3
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = True
        Me.CBDim.Location = New System.Drawing.Point(256, 22)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(142, 21)
        Me.CBDim.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(226, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Type"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(480, 397)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "(m)"
        '
        'TextLcrz
        '
        Me.TextLcrz.Location = New System.Drawing.Point(423, 394)
        Me.TextLcrz.Name = "TextLcrz"
        Me.TextLcrz.Size = New System.Drawing.Size(49, 20)
        Me.TextLcrz.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(152, 397)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(265, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Longueur de flambement suivant l'axe de faible inertie :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(480, 370)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "(m)"
        '
        'TextLcry
        '
        Me.TextLcry.Location = New System.Drawing.Point(423, 367)
        Me.TextLcry.Name = "TextLcry"
        Me.TextLcry.Size = New System.Drawing.Size(49, 20)
        Me.TextLcry.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(156, 370)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(261, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Longueur de flambement suivant l'axe de forte inertie :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(480, 343)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "(m)"
        '
        'TextLt
        '
        Me.TextLt.Location = New System.Drawing.Point(423, 340)
        Me.TextLt.Name = "TextLt"
        Me.TextLt.Size = New System.Drawing.Size(49, 20)
        Me.TextLt.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 343)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(403, 13)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Longueur libre de profilé entre deux points empéchant le gauchissement de section " &
    ":"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.txtVdyB)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.txtVdzB)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.txtVdyH)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.txtVdzH)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Textdy)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.TextMzEdb)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.TextMyEdb)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TextMzEdh)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.TextMyEdh)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextNed)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(776, 453)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Efforts appliqués"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(319, 375)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(27, 13)
        Me.Label74.TabIndex = 226
        Me.Label74.Text = "(kN)"
        '
        'txtVdyB
        '
        Me.txtVdyB.Location = New System.Drawing.Point(262, 372)
        Me.txtVdyB.Name = "txtVdyB"
        Me.txtVdyB.Size = New System.Drawing.Size(49, 20)
        Me.txtVdyB.TabIndex = 224
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(42, 373)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(211, 13)
        Me.Label76.TabIndex = 225
        Me.Label76.Text = "Effort tranchant pondéré suivant yy - Vedy :"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(319, 342)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(27, 13)
        Me.Label77.TabIndex = 223
        Me.Label77.Text = "(kN)"
        '
        'txtVdzB
        '
        Me.txtVdzB.Location = New System.Drawing.Point(262, 339)
        Me.txtVdzB.Name = "txtVdzB"
        Me.txtVdzB.Size = New System.Drawing.Size(49, 20)
        Me.txtVdzB.TabIndex = 221
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(42, 342)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(211, 13)
        Me.Label78.TabIndex = 222
        Me.Label78.Text = "Effort tranchant pondéré suivant zz - Vedz :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(317, 191)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(27, 13)
        Me.Label71.TabIndex = 220
        Me.Label71.Text = "(kN)"
        '
        'txtVdyH
        '
        Me.txtVdyH.Location = New System.Drawing.Point(262, 188)
        Me.txtVdyH.Name = "txtVdyH"
        Me.txtVdyH.Size = New System.Drawing.Size(49, 20)
        Me.txtVdyH.TabIndex = 218
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(42, 191)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(211, 13)
        Me.Label72.TabIndex = 219
        Me.Label72.Text = "Effort tranchant pondéré suivant yy - Vedy :"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(520, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(140, 193)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 217
        Me.PictureBox2.TabStop = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(318, 160)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(27, 13)
        Me.Label61.TabIndex = 216
        Me.Label61.Text = "(kN)"
        '
        'txtVdzH
        '
        Me.txtVdzH.Location = New System.Drawing.Point(262, 157)
        Me.txtVdzH.Name = "txtVdzH"
        Me.txtVdzH.Size = New System.Drawing.Size(49, 20)
        Me.txtVdzH.TabIndex = 214
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(42, 160)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(211, 13)
        Me.Label68.TabIndex = 215
        Me.Label68.Text = "Effort tranchant pondéré suivant zz - Vedz :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(664, 367)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 13)
        Me.Label34.TabIndex = 213
        Me.Label34.Text = "(cm)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(482, 367)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(119, 13)
        Me.Label60.TabIndex = 212
        Me.Label60.Text = "Flèche locale maximale:"
        '
        'Textdy
        '
        Me.Textdy.Enabled = False
        Me.Textdy.Location = New System.Drawing.Point(611, 364)
        Me.Textdy.Name = "Textdy"
        Me.Textdy.Size = New System.Drawing.Size(49, 20)
        Me.Textdy.TabIndex = 6
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(319, 309)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 13)
        Me.Label64.TabIndex = 157
        Me.Label64.Text = "(kN.m)"
        '
        'TextMzEdb
        '
        Me.TextMzEdb.Location = New System.Drawing.Point(262, 306)
        Me.TextMzEdb.Name = "TextMzEdb"
        Me.TextMzEdb.Size = New System.Drawing.Size(49, 20)
        Me.TextMzEdb.TabIndex = 5
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(34, 309)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(219, 13)
        Me.Label65.TabIndex = 155
        Me.Label65.Text = "Moment suivant l'axe de faible inertie Mz,Ed :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(319, 276)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(38, 13)
        Me.Label66.TabIndex = 154
        Me.Label66.Text = "(kN.m)"
        '
        'TextMyEdb
        '
        Me.TextMyEdb.Location = New System.Drawing.Point(262, 273)
        Me.TextMyEdb.Name = "TextMyEdb"
        Me.TextMyEdb.Size = New System.Drawing.Size(49, 20)
        Me.TextMyEdb.TabIndex = 4
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(38, 276)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(215, 13)
        Me.Label67.TabIndex = 152
        Me.Label67.Text = "Moment suivant l'axe de forte inertie My,Ed :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 241)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(164, 13)
        Me.Label59.TabIndex = 145
        Me.Label59.Text = "En partie basse de poteau :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 42)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(117, 13)
        Me.Label58.TabIndex = 144
        Me.Label58.Text = "En tête de poteau :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(318, 129)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "(kN.m)"
        '
        'TextMzEdh
        '
        Me.TextMzEdh.Location = New System.Drawing.Point(262, 126)
        Me.TextMzEdh.Name = "TextMzEdh"
        Me.TextMzEdh.Size = New System.Drawing.Size(49, 20)
        Me.TextMzEdh.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(34, 129)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(219, 13)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Moment suivant l'axe de faible inertie Mz,Ed :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(175, 15)
        Me.Label16.TabIndex = 114
        Me.Label16.Text = "Efforts appliqués sur le poteau:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(317, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "(kN.m)"
        '
        'TextMyEdh
        '
        Me.TextMyEdh.Location = New System.Drawing.Point(262, 95)
        Me.TextMyEdh.Name = "TextMyEdh"
        Me.TextMyEdh.Size = New System.Drawing.Size(49, 20)
        Me.TextMyEdh.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(38, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(215, 13)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Moment suivant l'axe de forte inertie My,Ed :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(317, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "(kN)"
        '
        'TextNed
        '
        Me.TextNed.Location = New System.Drawing.Point(262, 64)
        Me.TextNed.Name = "TextNed"
        Me.TextNed.Size = New System.Drawing.Size(49, 20)
        Me.TextNed.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(116, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(137, 13)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Effort normal pondéré Ned :"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GBDeversZ)
        Me.TabPage4.Controls.Add(Me.GBDeversY)
        Me.TabPage4.Controls.Add(Me.BtnLtBeam)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(776, 453)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Déversement"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GBDeversZ
        '
        Me.GBDeversZ.Controls.Add(Me.RbtnQzRepartie)
        Me.GBDeversZ.Controls.Add(Me.RbtnNoInterZ)
        Me.GBDeversZ.Controls.Add(Me.Label44)
        Me.GBDeversZ.Controls.Add(Me.Label62)
        Me.GBDeversZ.Controls.Add(Me.Textdz)
        Me.GBDeversZ.Controls.Add(Me.Label69)
        Me.GBDeversZ.Controls.Add(Me.Label70)
        Me.GBDeversZ.Controls.Add(Me.TextMz)
        Me.GBDeversZ.Controls.Add(Me.RbtnMzQrepartie)
        Me.GBDeversZ.Controls.Add(Me.RbtnQzPonctuel)
        Me.GBDeversZ.Controls.Add(Me.RbtnMomentZ)
        Me.GBDeversZ.Location = New System.Drawing.Point(399, 16)
        Me.GBDeversZ.Name = "GBDeversZ"
        Me.GBDeversZ.Size = New System.Drawing.Size(370, 291)
        Me.GBDeversZ.TabIndex = 197
        Me.GBDeversZ.TabStop = False
        Me.GBDeversZ.Text = "Allure du diagramme du moment suivant Z pour le calcul de Cmz:"
        '
        'RbtnQzRepartie
        '
        Me.RbtnQzRepartie.AutoSize = True
        Me.RbtnQzRepartie.Location = New System.Drawing.Point(6, 115)
        Me.RbtnQzRepartie.Name = "RbtnQzRepartie"
        Me.RbtnQzRepartie.Size = New System.Drawing.Size(323, 17)
        Me.RbtnQzRepartie.TabIndex = 21
        Me.RbtnQzRepartie.TabStop = True
        Me.RbtnQzRepartie.Text = "Poteau soumis seulement à des charges transversales réparties"
        Me.RbtnQzRepartie.UseVisualStyleBackColor = True
        '
        'RbtnNoInterZ
        '
        Me.RbtnNoInterZ.AutoSize = True
        Me.RbtnNoInterZ.Location = New System.Drawing.Point(6, 16)
        Me.RbtnNoInterZ.Name = "RbtnNoInterZ"
        Me.RbtnNoInterZ.Size = New System.Drawing.Size(162, 17)
        Me.RbtnNoInterZ.TabIndex = 18
        Me.RbtnNoInterZ.TabStop = True
        Me.RbtnNoInterZ.Text = "Sans objet - Pas d'interaction"
        Me.RbtnNoInterZ.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(279, 215)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 13)
        Me.Label44.TabIndex = 210
        Me.Label44.Text = "(cm)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(128, 215)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 13)
        Me.Label62.TabIndex = 208
        Me.Label62.Text = "Flèche maximale:"
        '
        'Textdz
        '
        Me.Textdz.Enabled = False
        Me.Textdz.Location = New System.Drawing.Point(221, 212)
        Me.Textdz.Name = "Textdz"
        Me.Textdz.Size = New System.Drawing.Size(49, 20)
        Me.Textdz.TabIndex = 24
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(276, 183)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 13)
        Me.Label69.TabIndex = 203
        Me.Label69.Text = "(kN/m)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(31, 183)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(185, 13)
        Me.Label70.TabIndex = 202
        Me.Label70.Text = "Moment Maximum en valeur absolue :"
        Me.ToolTip1.SetToolTip(Me.Label70, "Moment Maximum en valeur absolue")
        '
        'TextMz
        '
        Me.TextMz.Enabled = False
        Me.TextMz.Location = New System.Drawing.Point(221, 180)
        Me.TextMz.Name = "TextMz"
        Me.TextMz.Size = New System.Drawing.Size(49, 20)
        Me.TextMz.TabIndex = 23
        '
        'RbtnMzQrepartie
        '
        Me.RbtnMzQrepartie.AutoSize = True
        Me.RbtnMzQrepartie.Location = New System.Drawing.Point(6, 150)
        Me.RbtnMzQrepartie.Name = "RbtnMzQrepartie"
        Me.RbtnMzQrepartie.Size = New System.Drawing.Size(270, 17)
        Me.RbtnMzQrepartie.TabIndex = 22
        Me.RbtnMzQrepartie.TabStop = True
        Me.RbtnMzQrepartie.Text = "Poteau avec moments d'extrémité et charge répartie"
        Me.RbtnMzQrepartie.UseVisualStyleBackColor = True
        '
        'RbtnQzPonctuel
        '
        Me.RbtnQzPonctuel.AutoSize = True
        Me.RbtnQzPonctuel.Location = New System.Drawing.Point(6, 80)
        Me.RbtnQzPonctuel.Name = "RbtnQzPonctuel"
        Me.RbtnQzPonctuel.Size = New System.Drawing.Size(337, 17)
        Me.RbtnQzPonctuel.TabIndex = 20
        Me.RbtnQzPonctuel.TabStop = True
        Me.RbtnQzPonctuel.Text = "Poteau soumis seulement à des charges transversales ponctuelles"
        Me.RbtnQzPonctuel.UseVisualStyleBackColor = True
        '
        'RbtnMomentZ
        '
        Me.RbtnMomentZ.AutoSize = True
        Me.RbtnMomentZ.Location = New System.Drawing.Point(6, 45)
        Me.RbtnMomentZ.Name = "RbtnMomentZ"
        Me.RbtnMomentZ.Size = New System.Drawing.Size(272, 17)
        Me.RbtnMomentZ.TabIndex = 19
        Me.RbtnMomentZ.TabStop = True
        Me.RbtnMomentZ.Text = "Poteau soumis seulement à des moments d'extrémité"
        Me.RbtnMomentZ.UseVisualStyleBackColor = True
        '
        'GBDeversY
        '
        Me.GBDeversY.Controls.Add(Me.Label38)
        Me.GBDeversY.Controls.Add(Me.txtKcy4)
        Me.GBDeversY.Controls.Add(Me.Label1)
        Me.GBDeversY.Controls.Add(Me.txtKcy2)
        Me.GBDeversY.Controls.Add(Me.RbtnNodevers)
        Me.GBDeversY.Controls.Add(Me.Label73)
        Me.GBDeversY.Controls.Add(Me.Label43)
        Me.GBDeversY.Controls.Add(Me.Label42)
        Me.GBDeversY.Controls.Add(Me.Label41)
        Me.GBDeversY.Controls.Add(Me.TextZg2y)
        Me.GBDeversY.Controls.Add(Me.Label40)
        Me.GBDeversY.Controls.Add(Me.TextZg1y)
        Me.GBDeversY.Controls.Add(Me.Label39)
        Me.GBDeversY.Controls.Add(Me.Label36)
        Me.GBDeversY.Controls.Add(Me.Label32)
        Me.GBDeversY.Controls.Add(Me.Label31)
        Me.GBDeversY.Controls.Add(Me.TextMcry)
        Me.GBDeversY.Controls.Add(Me.Textqy)
        Me.GBDeversY.Controls.Add(Me.Label27)
        Me.GBDeversY.Controls.Add(Me.TextC2y)
        Me.GBDeversY.Controls.Add(Me.TextC1y)
        Me.GBDeversY.Controls.Add(Me.RbtnAutreCharge)
        Me.GBDeversY.Controls.Add(Me.RbtnMomentCharge)
        Me.GBDeversY.Controls.Add(Me.RbtnTransver)
        Me.GBDeversY.Controls.Add(Me.RbtnMoment)
        Me.GBDeversY.Location = New System.Drawing.Point(10, 16)
        Me.GBDeversY.Name = "GBDeversY"
        Me.GBDeversY.Size = New System.Drawing.Size(378, 291)
        Me.GBDeversY.TabIndex = 196
        Me.GBDeversY.TabStop = False
        Me.GBDeversY.Text = "Allure du diagramme du moment suivant Y:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(227, 250)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 13)
        Me.Label38.TabIndex = 221
        Me.Label38.Text = "Kc:"
        '
        'txtKcy4
        '
        Me.txtKcy4.Enabled = False
        Me.txtKcy4.Location = New System.Drawing.Point(258, 247)
        Me.txtKcy4.Name = "txtKcy4"
        Me.txtKcy4.Size = New System.Drawing.Size(49, 20)
        Me.txtKcy4.TabIndex = 220
        Me.ToolTip1.SetToolTip(Me.txtKcy4, "facteur de correction kc du §6.3.2.3(2)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(290, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 219
        Me.Label1.Text = "Kc:"
        '
        'txtKcy2
        '
        Me.txtKcy2.Enabled = False
        Me.txtKcy2.Location = New System.Drawing.Point(319, 94)
        Me.txtKcy2.Name = "txtKcy2"
        Me.txtKcy2.Size = New System.Drawing.Size(49, 20)
        Me.txtKcy2.TabIndex = 218
        Me.ToolTip1.SetToolTip(Me.txtKcy2, "facteur de correction kc du §6.3.2.3(2)")
        '
        'RbtnNodevers
        '
        Me.RbtnNodevers.AutoSize = True
        Me.RbtnNodevers.Location = New System.Drawing.Point(6, 16)
        Me.RbtnNodevers.Name = "RbtnNodevers"
        Me.RbtnNodevers.Size = New System.Drawing.Size(227, 17)
        Me.RbtnNodevers.TabIndex = 7
        Me.RbtnNodevers.TabStop = True
        Me.RbtnNodevers.Text = "Sans objet - Pas de risque de déversement"
        Me.RbtnNodevers.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(13, 97)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(23, 13)
        Me.Label73.TabIndex = 213
        Me.Label73.Text = "C1:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(309, 155)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 13)
        Me.Label43.TabIndex = 210
        Me.Label43.Text = "(m)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(265, 97)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(21, 13)
        Me.Label42.TabIndex = 209
        Me.Label42.Text = "(m)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(227, 155)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(23, 13)
        Me.Label41.TabIndex = 208
        Me.Label41.Text = "Zg:"
        '
        'TextZg2y
        '
        Me.TextZg2y.Enabled = False
        Me.TextZg2y.Location = New System.Drawing.Point(256, 152)
        Me.TextZg2y.Name = "TextZg2y"
        Me.TextZg2y.Size = New System.Drawing.Size(49, 20)
        Me.TextZg2y.TabIndex = 15
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(181, 97)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(23, 13)
        Me.Label40.TabIndex = 206
        Me.Label40.Text = "Zg:"
        '
        'TextZg1y
        '
        Me.TextZg1y.Enabled = False
        Me.TextZg1y.Location = New System.Drawing.Point(210, 94)
        Me.TextZg1y.Name = "TextZg1y"
        Me.TextZg1y.Size = New System.Drawing.Size(49, 20)
        Me.TextZg1y.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(233, 13)
        Me.Label39.TabIndex = 204
        Me.Label39.Text = "Moment critique de déversement élastique Mcr :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(178, 155)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 13)
        Me.Label36.TabIndex = 203
        Me.Label36.Text = "(kN/m)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(24, 155)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 13)
        Me.Label32.TabIndex = 202
        Me.Label32.Text = "charge répartie q :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(313, 224)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 201
        Me.Label31.Text = "(kN.m)"
        '
        'TextMcry
        '
        Me.TextMcry.Enabled = False
        Me.TextMcry.Location = New System.Drawing.Point(258, 221)
        Me.TextMcry.Name = "TextMcry"
        Me.TextMcry.Size = New System.Drawing.Size(49, 20)
        Me.TextMcry.TabIndex = 17
        '
        'Textqy
        '
        Me.Textqy.Enabled = False
        Me.Textqy.Location = New System.Drawing.Point(123, 152)
        Me.Textqy.Name = "Textqy"
        Me.Textqy.Size = New System.Drawing.Size(49, 20)
        Me.Textqy.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(97, 97)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 13)
        Me.Label27.TabIndex = 198
        Me.Label27.Text = "C2:"
        '
        'TextC2y
        '
        Me.TextC2y.Enabled = False
        Me.TextC2y.Location = New System.Drawing.Point(126, 94)
        Me.TextC2y.Name = "TextC2y"
        Me.TextC2y.Size = New System.Drawing.Size(49, 20)
        Me.TextC2y.TabIndex = 11
        '
        'TextC1y
        '
        Me.TextC1y.Enabled = False
        Me.TextC1y.Location = New System.Drawing.Point(42, 94)
        Me.TextC1y.Name = "TextC1y"
        Me.TextC1y.Size = New System.Drawing.Size(49, 20)
        Me.TextC1y.TabIndex = 10
        '
        'RbtnAutreCharge
        '
        Me.RbtnAutreCharge.Location = New System.Drawing.Point(6, 187)
        Me.RbtnAutreCharge.Name = "RbtnAutreCharge"
        Me.RbtnAutreCharge.Size = New System.Drawing.Size(366, 34)
        Me.RbtnAutreCharge.TabIndex = 16
        Me.RbtnAutreCharge.TabStop = True
        Me.RbtnAutreCharge.Text = "Poteau avec autres charges - Le moment critique de déversement élastique doit êtr" &
    "e directement renseigné"
        Me.RbtnAutreCharge.UseVisualStyleBackColor = True
        '
        'RbtnMomentCharge
        '
        Me.RbtnMomentCharge.AutoSize = True
        Me.RbtnMomentCharge.Location = New System.Drawing.Point(6, 123)
        Me.RbtnMomentCharge.Name = "RbtnMomentCharge"
        Me.RbtnMomentCharge.Size = New System.Drawing.Size(336, 17)
        Me.RbtnMomentCharge.TabIndex = 13
        Me.RbtnMomentCharge.TabStop = True
        Me.RbtnMomentCharge.Text = "Poteau avec moments d'extrémité et charge uniformement répartie"
        Me.RbtnMomentCharge.UseVisualStyleBackColor = True
        '
        'RbtnTransver
        '
        Me.RbtnTransver.AutoSize = True
        Me.RbtnTransver.Location = New System.Drawing.Point(6, 71)
        Me.RbtnTransver.Name = "RbtnTransver"
        Me.RbtnTransver.Size = New System.Drawing.Size(257, 17)
        Me.RbtnTransver.TabIndex = 9
        Me.RbtnTransver.TabStop = True
        Me.RbtnTransver.Text = "Poteau soumis à des charges transversales types"
        Me.RbtnTransver.UseVisualStyleBackColor = True
        '
        'RbtnMoment
        '
        Me.RbtnMoment.AutoSize = True
        Me.RbtnMoment.Location = New System.Drawing.Point(6, 45)
        Me.RbtnMoment.Name = "RbtnMoment"
        Me.RbtnMoment.Size = New System.Drawing.Size(272, 17)
        Me.RbtnMoment.TabIndex = 8
        Me.RbtnMoment.TabStop = True
        Me.RbtnMoment.Text = "Poteau soumis seulement à des moments d'extrémité"
        Me.RbtnMoment.UseVisualStyleBackColor = True
        '
        'BtnLtBeam
        '
        Me.BtnLtBeam.Location = New System.Drawing.Point(10, 354)
        Me.BtnLtBeam.Name = "BtnLtBeam"
        Me.BtnLtBeam.Size = New System.Drawing.Size(109, 23)
        Me.BtnLtBeam.TabIndex = 195
        Me.BtnLtBeam.Text = "LtBeam"
        Me.ToolTip1.SetToolTip(Me.BtnLtBeam, "Cliquez sur ce bouton pour accéder au logiciel LtBeam")
        Me.BtnLtBeam.UseVisualStyleBackColor = True
        Me.BtnLtBeam.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BtnNoteCalcul)
        Me.TabPage3.Controls.Add(Me.lblResult662)
        Me.TabPage3.Controls.Add(Me.lblResult661)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.lblPoteauEquation)
        Me.TabPage3.Controls.Add(Me.lblEq661)
        Me.TabPage3.Controls.Add(Me.lblValidationPoteau)
        Me.TabPage3.Controls.Add(Me.lblNed)
        Me.TabPage3.Controls.Add(Me.lblnbrd)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.lblFlambRetenu)
        Me.TabPage3.Controls.Add(Me.lblredTF)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.lblredz)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.lblredy)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.lblncry)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.lblncrz)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.lblncrt)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.lblredT)
        Me.TabPage3.Controls.Add(Me.lblNcrTF)
        Me.TabPage3.Controls.Add(Me.lblNcrd)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.lblClasse)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(776, 453)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Résultats calcul"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BtnNoteCalcul
        '
        Me.BtnNoteCalcul.Location = New System.Drawing.Point(566, 12)
        Me.BtnNoteCalcul.Name = "BtnNoteCalcul"
        Me.BtnNoteCalcul.Size = New System.Drawing.Size(203, 23)
        Me.BtnNoteCalcul.TabIndex = 84
        Me.BtnNoteCalcul.Text = "Afficher la note de calcul complète"
        Me.ToolTip1.SetToolTip(Me.BtnNoteCalcul, "Cliquer sur le bouton pour faire afficher la note de calcul complète au format rtf" &
        " ")
        Me.BtnNoteCalcul.UseVisualStyleBackColor = True
        '
        'lblResult662
        '
        Me.lblResult662.AutoSize = True
        Me.lblResult662.BackColor = System.Drawing.Color.OrangeRed
        Me.lblResult662.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult662.Location = New System.Drawing.Point(387, 428)
        Me.lblResult662.Name = "lblResult662"
        Me.lblResult662.Size = New System.Drawing.Size(383, 13)
        Me.lblResult662.TabIndex = 83
        Me.lblResult662.Text = "L'équation 6.61 est égal à 1,64 >1 : equation 6.61 NON VERIFIEE"
        Me.lblResult662.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult661
        '
        Me.lblResult661.AutoSize = True
        Me.lblResult661.BackColor = System.Drawing.Color.LawnGreen
        Me.lblResult661.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult661.Location = New System.Drawing.Point(6, 428)
        Me.lblResult661.Name = "lblResult661"
        Me.lblResult661.Size = New System.Drawing.Size(317, 13)
        Me.lblResult661.TabIndex = 82
        Me.lblResult661.Text = "L'équation 6.61 est égal à 0,64 <1 : equation 6.61 OK "
        Me.lblResult661.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Image = CType(resources.GetObject("Label63.Image"), System.Drawing.Image)
        Me.Label63.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label63.Location = New System.Drawing.Point(387, 338)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(322, 90)
        Me.Label63.TabIndex = 81
        Me.Label63.Text = "Equation 6.62 :"
        '
        'lblPoteauEquation
        '
        Me.lblPoteauEquation.AutoSize = True
        Me.lblPoteauEquation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoteauEquation.Location = New System.Drawing.Point(47, 311)
        Me.lblPoteauEquation.Name = "lblPoteauEquation"
        Me.lblPoteauEquation.Size = New System.Drawing.Size(569, 13)
        Me.lblPoteauEquation.TabIndex = 80
        Me.lblPoteauEquation.Text = "Suivant les efforts appliqués sur Le poteau, il doit vérifier les inéquations 6.6" &
    "1 et 6.62 du chapitre 6.3.3 de l'EN 1993-1-1"
        '
        'lblEq661
        '
        Me.lblEq661.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEq661.Image = CType(resources.GetObject("lblEq661.Image"), System.Drawing.Image)
        Me.lblEq661.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblEq661.Location = New System.Drawing.Point(6, 338)
        Me.lblEq661.Name = "lblEq661"
        Me.lblEq661.Size = New System.Drawing.Size(322, 90)
        Me.lblEq661.TabIndex = 79
        Me.lblEq661.Text = "Equation 6.61 :"
        '
        'lblValidationPoteau
        '
        Me.lblValidationPoteau.BackColor = System.Drawing.Color.OrangeRed
        Me.lblValidationPoteau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValidationPoteau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidationPoteau.Location = New System.Drawing.Point(518, 84)
        Me.lblValidationPoteau.Name = "lblValidationPoteau"
        Me.lblValidationPoteau.Size = New System.Drawing.Size(251, 57)
        Me.lblValidationPoteau.TabIndex = 78
        Me.lblValidationPoteau.Text = "La section du poteau n'est pas vérifiée !!!"
        Me.lblValidationPoteau.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNed
        '
        Me.lblNed.AutoSize = True
        Me.lblNed.BackColor = System.Drawing.Color.LawnGreen
        Me.lblNed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNed.Location = New System.Drawing.Point(515, 271)
        Me.lblNed.Name = "lblNed"
        Me.lblNed.Size = New System.Drawing.Size(234, 13)
        Me.lblNed.TabIndex = 77
        Me.lblNed.Text = "> Ned valeur de l'effort de compression "
        Me.lblNed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblnbrd
        '
        Me.lblnbrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnbrd.Location = New System.Drawing.Point(411, 270)
        Me.lblnbrd.Name = "lblnbrd"
        Me.lblnbrd.Size = New System.Drawing.Size(47, 15)
        Me.lblnbrd.TabIndex = 76
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(468, 270)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 13)
        Me.Label37.TabIndex = 75
        Me.Label37.Text = "(kN)"
        '
        'lblFlambRetenu
        '
        Me.lblFlambRetenu.AutoSize = True
        Me.lblFlambRetenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlambRetenu.Location = New System.Drawing.Point(196, 270)
        Me.lblFlambRetenu.Name = "lblFlambRetenu"
        Me.lblFlambRetenu.Size = New System.Drawing.Size(183, 13)
        Me.lblFlambRetenu.TabIndex = 74
        Me.lblFlambRetenu.Text = "Effort critique de flambement retenu  :"
        '
        'lblredTF
        '
        Me.lblredTF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblredTF.Location = New System.Drawing.Point(411, 215)
        Me.lblredTF.Name = "lblredTF"
        Me.lblredTF.Size = New System.Drawing.Size(47, 15)
        Me.lblredTF.TabIndex = 73
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(104, 216)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(275, 13)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Elancement réduit pour le flambement par flexion-torsion :"
        '
        'lblredz
        '
        Me.lblredz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblredz.Location = New System.Drawing.Point(411, 109)
        Me.lblredz.Name = "lblredz"
        Me.lblredz.Size = New System.Drawing.Size(47, 15)
        Me.lblredz.TabIndex = 71
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(69, 111)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(310, 13)
        Me.Label33.TabIndex = 70
        Me.Label33.Text = "Elancement réduit de flambement par flexion suivant l'axe faible :"
        '
        'lblredy
        '
        Me.lblredy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblredy.Location = New System.Drawing.Point(411, 58)
        Me.lblredy.Name = "lblredy"
        Me.lblredy.Size = New System.Drawing.Size(47, 15)
        Me.lblredy.TabIndex = 69
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(47, 137)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(332, 13)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Effort critique de flambement élastique par flexion suivant l'axe faible :"
        '
        'lblncry
        '
        Me.lblncry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblncry.Location = New System.Drawing.Point(411, 84)
        Me.lblncry.Name = "lblncry"
        Me.lblncry.Size = New System.Drawing.Size(47, 15)
        Me.lblncry.TabIndex = 67
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(464, 85)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 66
        Me.Label25.Text = "(kN)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(57, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(322, 13)
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "Effort critique de flambement élastique par flexion suivant l'axe fort :"
        '
        'lblncrz
        '
        Me.lblncrz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblncrz.Location = New System.Drawing.Point(411, 137)
        Me.lblncrz.Name = "lblncrz"
        Me.lblncrz.Size = New System.Drawing.Size(47, 15)
        Me.lblncrz.TabIndex = 64
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(464, 137)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(27, 13)
        Me.Label28.TabIndex = 63
        Me.Label28.Text = "(kN)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(79, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(300, 13)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "Elancement réduit de flambement par flexion suivant l'axe fort :"
        '
        'lblncrt
        '
        Me.lblncrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblncrt.Location = New System.Drawing.Point(411, 187)
        Me.lblncrt.Name = "lblncrt"
        Me.lblncrt.Size = New System.Drawing.Size(47, 15)
        Me.lblncrt.TabIndex = 61
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(464, 188)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 60
        Me.Label22.Text = "(kN)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(135, 188)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(244, 13)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "Effort critique de flambement élastique par torsion :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(394, 13)
        Me.Label19.TabIndex = 58
        Me.Label19.Text = "NcRd - Résistance de calcul de la section transversale à la compression uniforme:"
        '
        'lblredT
        '
        Me.lblredT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblredT.Location = New System.Drawing.Point(411, 162)
        Me.lblredT.Name = "lblredT"
        Me.lblredT.Size = New System.Drawing.Size(47, 15)
        Me.lblredT.TabIndex = 57
        '
        'lblNcrTF
        '
        Me.lblNcrTF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNcrTF.Location = New System.Drawing.Point(411, 242)
        Me.lblNcrTF.Name = "lblNcrTF"
        Me.lblNcrTF.Size = New System.Drawing.Size(47, 15)
        Me.lblNcrTF.TabIndex = 56
        '
        'lblNcrd
        '
        Me.lblNcrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNcrd.Location = New System.Drawing.Point(411, 33)
        Me.lblNcrd.Name = "lblNcrd"
        Me.lblNcrd.Size = New System.Drawing.Size(47, 15)
        Me.lblNcrd.TabIndex = 55
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Elancement réduit pour le flambement par torsion :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(468, 242)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "(kN)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(464, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "(kN)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 242)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Effort critique de flambement élastique par flexion-torsion :"
        '
        'lblClasse
        '
        Me.lblClasse.AutoSize = True
        Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse.Location = New System.Drawing.Point(11, 12)
        Me.lblClasse.Name = "lblClasse"
        Me.lblClasse.Size = New System.Drawing.Size(84, 13)
        Me.lblClasse.TabIndex = 34
        Me.lblClasse.Text = "Profilé de classe"
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = My.Resources.Resources.data
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(264, 499)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(125, 25)
        Me.BtnSauvegarde.TabIndex = 207
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = My.Resources.Resources.Ouvrir
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(133, 499)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(125, 25)
        Me.BtnFichier.TabIndex = 206
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'BtnZero
        '
        Me.BtnZero.Image = My.Resources.Resources.delete
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(2, 499)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(125, 25)
        Me.BtnZero.TabIndex = 208
        Me.BtnZero.Text = "Effacer les entrées "
        Me.BtnZero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnZero, "Cliquez sur le bouton pour effacer tous les champs renseignés pour entrer de nouve" &
        "lles données")
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(395, 499)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(125, 25)
        Me.BtnAide.TabIndex = 223
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Afficher l'aide générale du calcul de pannes")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = My.Resources.Resources.valider
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(657, 499)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(125, 25)
        Me.BtnCalcul.TabIndex = 38
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(526, 499)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(125, 25)
        Me.BtnQuitter.TabIndex = 222
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        '
        'frmPoteau
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnQuitter
        Me.ClientSize = New System.Drawing.Size(787, 534)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.BtnZero)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.TC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPoteau"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul de poteau"
        Me.TC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GBDeversZ.ResumeLayout(False)
        Me.GBDeversZ.PerformLayout()
        Me.GBDeversY.ResumeLayout(False)
        Me.GBDeversY.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
