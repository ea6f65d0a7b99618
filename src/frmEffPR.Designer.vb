Partial Class frmEffPR
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEffPR))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.Tb0 = New System.Windows.Forms.TabPage()
        Me.CbType = New System.Windows.Forms.ComboBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB1 = New System.Windows.Forms.TabPage()
        Me.Cblin13 = New System.Windows.Forms.ComboBox()
        Me.txtLappui = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RbtnPhi3 = New System.Windows.Forms.RadioButton()
        Me.Gbphi3 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TxtPhi3 = New System.Windows.Forms.TextBox()
        Me.Cbbeta3 = New System.Windows.Forms.ComboBox()
        Me.Txtdm = New System.Windows.Forms.TextBox()
        Me.Txtm = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.RbtnPhi3Eval = New System.Windows.Forms.RadioButton()
        Me.RbtnPhi3Connu = New System.Windows.Forms.RadioButton()
        Me.RbtnPhi2 = New System.Windows.Forms.RadioButton()
        Me.GbPhi2 = New System.Windows.Forms.GroupBox()
        Me.CbV10 = New System.Windows.Forms.ComboBox()
        Me.txtVh = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnHlpHC = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CbHC = New System.Windows.Forms.ComboBox()
        Me.TxtPhi2 = New System.Windows.Forms.TextBox()
        Me.Rbtnphi2Eval = New System.Windows.Forms.RadioButton()
        Me.Rbtnphi2Connu = New System.Windows.Forms.RadioButton()
        Me.CbLin12 = New System.Windows.Forms.ComboBox()
        Me.txtb = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnHlpemin = New System.Windows.Forms.Button()
        Me.CbPoids12 = New System.Windows.Forms.ComboBox()
        Me.CbPoids11 = New System.Windows.Forms.ComboBox()
        Me.CbPoids10 = New System.Windows.Forms.ComboBox()
        Me.BtnHlpPhi4 = New System.Windows.Forms.Button()
        Me.BtnHlpPhi1 = New System.Windows.Forms.Button()
        Me.NudGalP = New System.Windows.Forms.NumericUpDown()
        Me.txtphi4 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtphi1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cblin11 = New System.Windows.Forms.ComboBox()
        Me.txtemin = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cblin10 = New System.Windows.Forms.ComboBox()
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtQC2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtQh = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtQc1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tb2 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CbLin20 = New System.Windows.Forms.ComboBox()
        Me.txta = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtmu = New System.Windows.Forms.TextBox()
        Me.RbtnAutre = New System.Windows.Forms.RadioButton()
        Me.RbtnElasto = New System.Windows.Forms.RadioButton()
        Me.RbtnAcier = New System.Windows.Forms.RadioButton()
        Me.RbtnCentral = New System.Windows.Forms.RadioButton()
        Me.RbtnIsole = New System.Windows.Forms.RadioButton()
        Me.Nudmw = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPhi5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnHlpPhi5 = New System.Windows.Forms.Button()
        Me.Tb3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RbtnLambdacalcule = New System.Windows.Forms.RadioButton()
        Me.RbtnLambdadirect = New System.Windows.Forms.RadioButton()
        Me.GbAlpha = New System.Windows.Forms.GroupBox()
        Me.RbtnAlphaCal = New System.Windows.Forms.RadioButton()
        Me.ChkbAlphaMaxi = New System.Windows.Forms.CheckBox()
        Me.BtnHlpAlpha = New System.Windows.Forms.Button()
        Me.GbValAlpha = New System.Windows.Forms.GroupBox()
        Me.Chkby = New System.Windows.Forms.CheckBox()
        Me.Chkbx = New System.Windows.Forms.CheckBox()
        Me.Cblin33 = New System.Windows.Forms.ComboBox()
        Me.TxtY = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Cblin32 = New System.Windows.Forms.ComboBox()
        Me.TxtX = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CbLin31 = New System.Windows.Forms.ComboBox()
        Me.Txtaext = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CbAngl30 = New System.Windows.Forms.ComboBox()
        Me.Txtalpha = New System.Windows.Forms.TextBox()
        Me.RbtnAlphadir = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TC2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.BtnLambdaPlus = New System.Windows.Forms.Button()
        Me.BtnLambdaMoins = New System.Windows.Forms.Button()
        Me.lblNumPaireLambda = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtLs2T = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtLs1T = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtLs2l = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtLs1l = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.BtnMoins = New System.Windows.Forms.Button()
        Me.lblNumPaire = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CbLin34 = New System.Windows.Forms.ComboBox()
        Me.Txtej = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RbtnGalIFM = New System.Windows.Forms.RadioButton()
        Me.RbtnGalCFM = New System.Windows.Forms.RadioButton()
        Me.RbtnGalIFF = New System.Windows.Forms.RadioButton()
        Me.RbtnGalCFF = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RbtnGuidageFlasqueDB = New System.Windows.Forms.RadioButton()
        Me.RbtnGuidageFlasqueSB = New System.Windows.Forms.RadioButton()
        Me.RbtnGuidageGalet = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Tb4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtQsib = New System.Windows.Forms.TextBox()
        Me.TxtPhi7 = New System.Windows.Forms.TextBox()
        Me.RbtnPhi7Qsib = New System.Windows.Forms.RadioButton()
        Me.RbtnPhi7Direct = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtSb = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CbV40 = New System.Windows.Forms.ComboBox()
        Me.TxtV1 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Tb5 = New System.Windows.Forms.TabPage()
        Me.BtnHlpFatigue = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CbFatigue = New System.Windows.Forms.ComboBox()
        Me.Tb6 = New System.Windows.Forms.TabPage()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.C1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BtnHlpCrabe = New System.Windows.Forms.Button()
        Me.TC1.SuspendLayout()
        Me.Tb0.SuspendLayout()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TB1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Gbphi3.SuspendLayout()
        Me.GbPhi2.SuspendLayout()
        CType(Me.NudGalP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Nudmw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GbAlpha.SuspendLayout()
        Me.GbValAlpha.SuspendLayout()
        Me.TC2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Tb4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Tb5.SuspendLayout()
        Me.Tb6.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.Tb0)
        Me.TC1.Controls.Add(Me.TB1)
        Me.TC1.Controls.Add(Me.Tb2)
        Me.TC1.Controls.Add(Me.Tb3)
        Me.TC1.Controls.Add(Me.Tb4)
        Me.TC1.Controls.Add(Me.Tb5)
        Me.TC1.Controls.Add(Me.Tb6)
        Me.TC1.Location = New System.Drawing.Point(12, 12)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(992, 455)
        Me.TC1.TabIndex = 0
        '
        'Tb0
        '
        Me.Tb0.Controls.Add(Me.CbType)
        Me.Tb0.Controls.Add(Me.Pb1)
        Me.Tb0.Controls.Add(Me.Label30)
        Me.Tb0.Location = New System.Drawing.Point(4, 22)
        Me.Tb0.Name = "Tb0"
        Me.Tb0.Size = New System.Drawing.Size(984, 429)
        Me.Tb0.TabIndex = 6
        Me.Tb0.Text = "Type d'appareil de levage"
        Me.Tb0.UseVisualStyleBackColor = True
        '
        'CbType
        '
        Me.CbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbType.FormattingEnabled = True
        Me.CbType.Items.AddRange(New Object() {"Palan avec chariot monorail", "Pont roulant posé", "Pont roulant suspendu (Non disponible)"})
        Me.CbType.Location = New System.Drawing.Point(22, 173)
        Me.CbType.Name = "CbType"
        Me.CbType.Size = New System.Drawing.Size(331, 28)
        Me.CbType.TabIndex = 3
        '
        'Pb1
        '
        Me.Pb1.Image = CType(resources.GetObject("Pb1.Image"), System.Drawing.Image)
        Me.Pb1.ImageLocation = ""
        Me.Pb1.InitialImage = Nothing
        Me.Pb1.Location = New System.Drawing.Point(434, 19)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(493, 394)
        Me.Pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pb1.TabIndex = 2
        Me.Pb1.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(18, 52)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(335, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Indiquez le modèle d'appareil de levage :"
        '
        'TB1
        '
        Me.TB1.Controls.Add(Me.Cblin13)
        Me.TB1.Controls.Add(Me.txtLappui)
        Me.TB1.Controls.Add(Me.Label2)
        Me.TB1.Controls.Add(Me.Label34)
        Me.TB1.Controls.Add(Me.GroupBox6)
        Me.TB1.Controls.Add(Me.CbLin12)
        Me.TB1.Controls.Add(Me.txtb)
        Me.TB1.Controls.Add(Me.Label22)
        Me.TB1.Controls.Add(Me.BtnHlpemin)
        Me.TB1.Controls.Add(Me.CbPoids12)
        Me.TB1.Controls.Add(Me.CbPoids11)
        Me.TB1.Controls.Add(Me.CbPoids10)
        Me.TB1.Controls.Add(Me.BtnHlpPhi4)
        Me.TB1.Controls.Add(Me.BtnHlpPhi1)
        Me.TB1.Controls.Add(Me.NudGalP)
        Me.TB1.Controls.Add(Me.txtphi4)
        Me.TB1.Controls.Add(Me.Label13)
        Me.TB1.Controls.Add(Me.txtphi1)
        Me.TB1.Controls.Add(Me.Label11)
        Me.TB1.Controls.Add(Me.Cblin11)
        Me.TB1.Controls.Add(Me.txtemin)
        Me.TB1.Controls.Add(Me.Label8)
        Me.TB1.Controls.Add(Me.cblin10)
        Me.TB1.Controls.Add(Me.txtL)
        Me.TB1.Controls.Add(Me.Label9)
        Me.TB1.Controls.Add(Me.txtQC2)
        Me.TB1.Controls.Add(Me.Label7)
        Me.TB1.Controls.Add(Me.txtQh)
        Me.TB1.Controls.Add(Me.Label4)
        Me.TB1.Controls.Add(Me.TxtQc1)
        Me.TB1.Controls.Add(Me.Label1)
        Me.TB1.Location = New System.Drawing.Point(4, 22)
        Me.TB1.Name = "TB1"
        Me.TB1.Padding = New System.Windows.Forms.Padding(3)
        Me.TB1.Size = New System.Drawing.Size(984, 429)
        Me.TB1.TabIndex = 0
        Me.TB1.Text = "Pesanteur"
        Me.TB1.ToolTipText = "Détermine toutes les charges verticales développées par le pont sur la structure " &
        "porteuse"
        Me.TB1.UseVisualStyleBackColor = True
        '
        'Cblin13
        '
        Me.Cblin13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin13.FormattingEnabled = True
        Me.Cblin13.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.Cblin13.Location = New System.Drawing.Point(360, 377)
        Me.Cblin13.Name = "Cblin13"
        Me.Cblin13.Size = New System.Drawing.Size(70, 21)
        Me.Cblin13.TabIndex = 119
        Me.Cblin13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cblin13, "Unité de mesure")
        '
        'txtLappui
        '
        Me.txtLappui.Location = New System.Drawing.Point(275, 378)
        Me.txtLappui.Name = "txtLappui"
        Me.txtLappui.Size = New System.Drawing.Size(64, 20)
        Me.txtLappui.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.txtLappui, "Utile pour la détermination des efforts sur appuis")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(156, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Distance entre appuis:"
        Me.ToolTip1.SetToolTip(Me.Label2, "distance entre l'axe du crochet et l'axe du rail de roulement")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(30, 342)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(239, 13)
        Me.Label34.TabIndex = 116
        Me.Label34.Text = "Nombre total de paires de galets du pont roulant :"
        Me.ToolTip1.SetToolTip(Me.Label34, "nombre total de paire de galets porteurs")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RbtnPhi3)
        Me.GroupBox6.Controls.Add(Me.Gbphi3)
        Me.GroupBox6.Controls.Add(Me.RbtnPhi2)
        Me.GroupBox6.Controls.Add(Me.GbPhi2)
        Me.GroupBox6.Location = New System.Drawing.Point(477, 43)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(488, 355)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Coefficient dynamique φ2 ou φ3: "
        '
        'RbtnPhi3
        '
        Me.RbtnPhi3.AutoSize = True
        Me.RbtnPhi3.Location = New System.Drawing.Point(265, 28)
        Me.RbtnPhi3.Name = "RbtnPhi3"
        Me.RbtnPhi3.Size = New System.Drawing.Size(207, 17)
        Me.RbtnPhi3.TabIndex = 13
        Me.RbtnPhi3.Text = "Pont roulant relevant du coefficient φ3"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi3, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi3.UseVisualStyleBackColor = True
        '
        'Gbphi3
        '
        Me.Gbphi3.Controls.Add(Me.Label50)
        Me.Gbphi3.Controls.Add(Me.Label49)
        Me.Gbphi3.Controls.Add(Me.TxtPhi3)
        Me.Gbphi3.Controls.Add(Me.Cbbeta3)
        Me.Gbphi3.Controls.Add(Me.Txtdm)
        Me.Gbphi3.Controls.Add(Me.Txtm)
        Me.Gbphi3.Controls.Add(Me.Label44)
        Me.Gbphi3.Controls.Add(Me.Label42)
        Me.Gbphi3.Controls.Add(Me.Label40)
        Me.Gbphi3.Controls.Add(Me.RbtnPhi3Eval)
        Me.Gbphi3.Controls.Add(Me.RbtnPhi3Connu)
        Me.Gbphi3.Location = New System.Drawing.Point(19, 225)
        Me.Gbphi3.Name = "Gbphi3"
        Me.Gbphi3.Size = New System.Drawing.Size(453, 115)
        Me.Gbphi3.TabIndex = 5
        Me.Gbphi3.TabStop = False
        Me.Gbphi3.Text = "Coefficient dynamique φ3 : "
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(248, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(26, 13)
        Me.Label50.TabIndex = 99
        Me.Label50.Text = "(Kg)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(398, 80)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(26, 13)
        Me.Label49.TabIndex = 98
        Me.Label49.Text = "(Kg)"
        '
        'TxtPhi3
        '
        Me.TxtPhi3.Location = New System.Drawing.Point(148, 18)
        Me.TxtPhi3.Name = "TxtPhi3"
        Me.TxtPhi3.Size = New System.Drawing.Size(64, 20)
        Me.TxtPhi3.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.TxtPhi3, " φ7 doit être supérieur à 1,25")
        '
        'Cbbeta3
        '
        Me.Cbbeta3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbbeta3.FormattingEnabled = True
        Me.Cbbeta3.Items.AddRange(New Object() {"0.5", "1"})
        Me.Cbbeta3.Location = New System.Drawing.Point(67, 77)
        Me.Cbbeta3.Name = "Cbbeta3"
        Me.Cbbeta3.Size = New System.Drawing.Size(53, 21)
        Me.Cbbeta3.TabIndex = 96
        '
        'Txtdm
        '
        Me.Txtdm.Location = New System.Drawing.Point(328, 75)
        Me.Txtdm.Name = "Txtdm"
        Me.Txtdm.Size = New System.Drawing.Size(64, 20)
        Me.Txtdm.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.Txtdm, "partie libérée de la masse delevage")
        '
        'Txtm
        '
        Me.Txtm.Location = New System.Drawing.Point(178, 75)
        Me.Txtm.Name = "Txtm"
        Me.Txtm.Size = New System.Drawing.Size(64, 20)
        Me.Txtm.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.Txtm, "masse de levage totale")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(300, 80)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(22, 13)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "Δm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(157, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(15, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "m"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(36, 80)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 13)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "β3 :"
        '
        'RbtnPhi3Eval
        '
        Me.RbtnPhi3Eval.AutoSize = True
        Me.RbtnPhi3Eval.Checked = True
        Me.RbtnPhi3Eval.Location = New System.Drawing.Point(6, 42)
        Me.RbtnPhi3Eval.Name = "RbtnPhi3Eval"
        Me.RbtnPhi3Eval.Size = New System.Drawing.Size(214, 17)
        Me.RbtnPhi3Eval.TabIndex = 6
        Me.RbtnPhi3Eval.TabStop = True
        Me.RbtnPhi3Eval.Text = "φ3 évalué à partir des éléments suivant:"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi3Eval, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi3Eval.UseVisualStyleBackColor = True
        '
        'RbtnPhi3Connu
        '
        Me.RbtnPhi3Connu.AutoSize = True
        Me.RbtnPhi3Connu.Location = New System.Drawing.Point(6, 19)
        Me.RbtnPhi3Connu.Name = "RbtnPhi3Connu"
        Me.RbtnPhi3Connu.Size = New System.Drawing.Size(136, 17)
        Me.RbtnPhi3Connu.TabIndex = 5
        Me.RbtnPhi3Connu.Text = "φ3 connu directement :"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi3Connu, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi3Connu.UseVisualStyleBackColor = True
        '
        'RbtnPhi2
        '
        Me.RbtnPhi2.AutoSize = True
        Me.RbtnPhi2.Checked = True
        Me.RbtnPhi2.Location = New System.Drawing.Point(19, 28)
        Me.RbtnPhi2.Name = "RbtnPhi2"
        Me.RbtnPhi2.Size = New System.Drawing.Size(207, 17)
        Me.RbtnPhi2.TabIndex = 12
        Me.RbtnPhi2.TabStop = True
        Me.RbtnPhi2.Text = "Pont roulant relevant du coefficient φ2"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi2, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi2.UseVisualStyleBackColor = True
        '
        'GbPhi2
        '
        Me.GbPhi2.Controls.Add(Me.CbV10)
        Me.GbPhi2.Controls.Add(Me.txtVh)
        Me.GbPhi2.Controls.Add(Me.Label12)
        Me.GbPhi2.Controls.Add(Me.BtnHlpHC)
        Me.GbPhi2.Controls.Add(Me.Label10)
        Me.GbPhi2.Controls.Add(Me.CbHC)
        Me.GbPhi2.Controls.Add(Me.TxtPhi2)
        Me.GbPhi2.Controls.Add(Me.Rbtnphi2Eval)
        Me.GbPhi2.Controls.Add(Me.Rbtnphi2Connu)
        Me.GbPhi2.Location = New System.Drawing.Point(19, 64)
        Me.GbPhi2.Name = "GbPhi2"
        Me.GbPhi2.Size = New System.Drawing.Size(453, 140)
        Me.GbPhi2.TabIndex = 0
        Me.GbPhi2.TabStop = False
        Me.GbPhi2.Text = "Coefficient dynamique φ2 : "
        '
        'CbV10
        '
        Me.CbV10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbV10.FormattingEnabled = True
        Me.CbV10.Items.AddRange(New Object() {"m/s", "m/mn"})
        Me.CbV10.Location = New System.Drawing.Point(353, 106)
        Me.CbV10.Name = "CbV10"
        Me.CbV10.Size = New System.Drawing.Size(74, 21)
        Me.CbV10.TabIndex = 93
        Me.CbV10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbV10, "Unité de mesure")
        '
        'txtVh
        '
        Me.txtVh.Location = New System.Drawing.Point(268, 107)
        Me.txtVh.Name = "txtVh"
        Me.txtVh.Size = New System.Drawing.Size(64, 20)
        Me.txtVh.TabIndex = 91
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(152, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "Vitesse de levage Vh:"
        Me.ToolTip1.SetToolTip(Me.Label12, "Vitesse constante de levage - tableau 2.4 de l'EN1991-3")
        '
        'BtnHlpHC
        '
        Me.BtnHlpHC.AutoSize = True
        Me.BtnHlpHC.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpHC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpHC.ForeColor = System.Drawing.Color.White
        Me.BtnHlpHC.Image = CType(resources.GetObject("BtnHlpHC.Image"), System.Drawing.Image)
        Me.BtnHlpHC.Location = New System.Drawing.Point(353, 73)
        Me.BtnHlpHC.Name = "BtnHlpHC"
        Me.BtnHlpHC.Size = New System.Drawing.Size(28, 27)
        Me.BtnHlpHC.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.BtnHlpHC, "Cliquez sur ce bouton pour obtenir de l'aide")
        Me.BtnHlpHC.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(112, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 13)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "Classe de levage de l'appareil:"
        '
        'CbHC
        '
        Me.CbHC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbHC.FormattingEnabled = True
        Me.CbHC.Items.AddRange(New Object() {"HC1", "HC2", "HC3", "HC4"})
        Me.CbHC.Location = New System.Drawing.Point(268, 77)
        Me.CbHC.Name = "CbHC"
        Me.CbHC.Size = New System.Drawing.Size(64, 21)
        Me.CbHC.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.CbHC, "Suivant tableau 2.5 de l'EN1991-3")
        '
        'TxtPhi2
        '
        Me.TxtPhi2.Location = New System.Drawing.Point(148, 18)
        Me.TxtPhi2.Name = "TxtPhi2"
        Me.TxtPhi2.Size = New System.Drawing.Size(64, 20)
        Me.TxtPhi2.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TxtPhi2, " φ7 doit être supérieur à 1,25")
        '
        'Rbtnphi2Eval
        '
        Me.Rbtnphi2Eval.AutoSize = True
        Me.Rbtnphi2Eval.Checked = True
        Me.Rbtnphi2Eval.Location = New System.Drawing.Point(6, 55)
        Me.Rbtnphi2Eval.Name = "Rbtnphi2Eval"
        Me.Rbtnphi2Eval.Size = New System.Drawing.Size(214, 17)
        Me.Rbtnphi2Eval.TabIndex = 16
        Me.Rbtnphi2Eval.TabStop = True
        Me.Rbtnphi2Eval.Text = "φ2 évalué à partir des éléments suivant:"
        Me.ToolTip1.SetToolTip(Me.Rbtnphi2Eval, "A cocher si le coefficient dynamique φ7 est connu")
        Me.Rbtnphi2Eval.UseVisualStyleBackColor = True
        '
        'Rbtnphi2Connu
        '
        Me.Rbtnphi2Connu.AutoSize = True
        Me.Rbtnphi2Connu.Location = New System.Drawing.Point(6, 19)
        Me.Rbtnphi2Connu.Name = "Rbtnphi2Connu"
        Me.Rbtnphi2Connu.Size = New System.Drawing.Size(136, 17)
        Me.Rbtnphi2Connu.TabIndex = 14
        Me.Rbtnphi2Connu.Text = "φ2 connu directement :"
        Me.ToolTip1.SetToolTip(Me.Rbtnphi2Connu, "A cocher si le coefficient dynamique φ7 est connu")
        Me.Rbtnphi2Connu.UseVisualStyleBackColor = True
        '
        'CbLin12
        '
        Me.CbLin12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin12.FormattingEnabled = True
        Me.CbLin12.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.CbLin12.Location = New System.Drawing.Point(360, 230)
        Me.CbLin12.Name = "CbLin12"
        Me.CbLin12.Size = New System.Drawing.Size(70, 21)
        Me.CbLin12.TabIndex = 97
        Me.CbLin12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbLin12, "Unité de mesure")
        '
        'txtb
        '
        Me.txtb.Location = New System.Drawing.Point(275, 231)
        Me.txtb.Name = "txtb"
        Me.txtb.Size = New System.Drawing.Size(64, 20)
        Me.txtb.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(131, 234)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(138, 13)
        Me.Label22.TabIndex = 95
        Me.Label22.Text = "b - largeur de la tête de rail :"
        '
        'BtnHlpemin
        '
        Me.BtnHlpemin.AutoSize = True
        Me.BtnHlpemin.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpemin.FlatAppearance.BorderSize = 0
        Me.BtnHlpemin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpemin.Image = CType(resources.GetObject("BtnHlpemin.Image"), System.Drawing.Image)
        Me.BtnHlpemin.Location = New System.Drawing.Point(448, 192)
        Me.BtnHlpemin.Name = "BtnHlpemin"
        Me.BtnHlpemin.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpemin.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.BtnHlpemin, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpemin.UseVisualStyleBackColor = True
        '
        'CbPoids12
        '
        Me.CbPoids12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPoids12.FormattingEnabled = True
        Me.CbPoids12.Items.AddRange(New Object() {"(daN)", "(Kg)", "(kN)", "(Tonne)"})
        Me.CbPoids12.Location = New System.Drawing.Point(360, 116)
        Me.CbPoids12.Name = "CbPoids12"
        Me.CbPoids12.Size = New System.Drawing.Size(70, 21)
        Me.CbPoids12.TabIndex = 90
        Me.CbPoids12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbPoids12, "Unité de mesure")
        '
        'CbPoids11
        '
        Me.CbPoids11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPoids11.FormattingEnabled = True
        Me.CbPoids11.Items.AddRange(New Object() {"(daN)", "(Kg)", "(kN)", "(Tonne)"})
        Me.CbPoids11.Location = New System.Drawing.Point(360, 80)
        Me.CbPoids11.Name = "CbPoids11"
        Me.CbPoids11.Size = New System.Drawing.Size(70, 21)
        Me.CbPoids11.TabIndex = 89
        Me.CbPoids11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbPoids11, "Unité de mesure")
        '
        'CbPoids10
        '
        Me.CbPoids10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPoids10.FormattingEnabled = True
        Me.CbPoids10.Items.AddRange(New Object() {"(daN)", "(Kg)", "(kN)", "(Tonne)"})
        Me.CbPoids10.Location = New System.Drawing.Point(360, 43)
        Me.CbPoids10.Name = "CbPoids10"
        Me.CbPoids10.Size = New System.Drawing.Size(70, 21)
        Me.CbPoids10.TabIndex = 88
        Me.CbPoids10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbPoids10, "Unité de mesure")
        '
        'BtnHlpPhi4
        '
        Me.BtnHlpPhi4.AutoSize = True
        Me.BtnHlpPhi4.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPhi4.FlatAppearance.BorderSize = 0
        Me.BtnHlpPhi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPhi4.Image = CType(resources.GetObject("BtnHlpPhi4.Image"), System.Drawing.Image)
        Me.BtnHlpPhi4.Location = New System.Drawing.Point(360, 301)
        Me.BtnHlpPhi4.Name = "BtnHlpPhi4"
        Me.BtnHlpPhi4.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPhi4.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.BtnHlpPhi4, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpPhi4.UseVisualStyleBackColor = True
        '
        'BtnHlpPhi1
        '
        Me.BtnHlpPhi1.AutoSize = True
        Me.BtnHlpPhi1.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPhi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPhi1.ForeColor = System.Drawing.Color.White
        Me.BtnHlpPhi1.Image = CType(resources.GetObject("BtnHlpPhi1.Image"), System.Drawing.Image)
        Me.BtnHlpPhi1.Location = New System.Drawing.Point(360, 268)
        Me.BtnHlpPhi1.Name = "BtnHlpPhi1"
        Me.BtnHlpPhi1.Size = New System.Drawing.Size(28, 27)
        Me.BtnHlpPhi1.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.BtnHlpPhi1, "Cliquez sur ce bouton pour obtenir de l'aide")
        Me.BtnHlpPhi1.UseVisualStyleBackColor = True
        '
        'NudGalP
        '
        Me.NudGalP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.NudGalP.Location = New System.Drawing.Point(275, 340)
        Me.NudGalP.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudGalP.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudGalP.Name = "NudGalP"
        Me.NudGalP.ReadOnly = True
        Me.NudGalP.Size = New System.Drawing.Size(64, 20)
        Me.NudGalP.TabIndex = 10
        Me.NudGalP.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtphi4
        '
        Me.txtphi4.Location = New System.Drawing.Point(275, 303)
        Me.txtphi4.Name = "txtphi4"
        Me.txtphi4.Size = New System.Drawing.Size(64, 20)
        Me.txtphi4.TabIndex = 9
        Me.txtphi4.Text = "1"
        Me.ToolTip1.SetToolTip(Me.txtphi4, "Valeur égale à 1 si tolérance pour rail respectée")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(138, 306)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 13)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "Coefficient dynamique φ4:"
        Me.ToolTip1.SetToolTip(Me.Label13, "Etabli suivant valeurs indiqués dans le tableau 2.4 de l'EN1991-3")
        '
        'txtphi1
        '
        Me.txtphi1.Location = New System.Drawing.Point(275, 272)
        Me.txtphi1.Name = "txtphi1"
        Me.txtphi1.Size = New System.Drawing.Size(64, 20)
        Me.txtphi1.TabIndex = 8
        Me.txtphi1.Text = "1.1"
        Me.ToolTip1.SetToolTip(Me.txtphi1, "La valeur doit être comprise entre 0,9 et 1,1")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(138, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(131, 13)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "Coefficient dynamique φ1:"
        Me.ToolTip1.SetToolTip(Me.Label11, "Etabli suivant valeurs indiqués dans le tableau 2.4 de l'EN1991-3")
        '
        'Cblin11
        '
        Me.Cblin11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin11.FormattingEnabled = True
        Me.Cblin11.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.Cblin11.Location = New System.Drawing.Point(360, 192)
        Me.Cblin11.Name = "Cblin11"
        Me.Cblin11.Size = New System.Drawing.Size(70, 21)
        Me.Cblin11.TabIndex = 74
        Me.Cblin11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cblin11, "Unité de mesure")
        '
        'txtemin
        '
        Me.txtemin.Location = New System.Drawing.Point(275, 193)
        Me.txtemin.Name = "txtemin"
        Me.txtemin.Size = New System.Drawing.Size(64, 20)
        Me.txtemin.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(149, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "Distance minimale emin:"
        Me.ToolTip1.SetToolTip(Me.Label8, "distance entre l'axe du crochet et l'axe du rail de roulement")
        '
        'cblin10
        '
        Me.cblin10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cblin10.FormattingEnabled = True
        Me.cblin10.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.cblin10.Location = New System.Drawing.Point(360, 153)
        Me.cblin10.Name = "cblin10"
        Me.cblin10.Size = New System.Drawing.Size(70, 21)
        Me.cblin10.TabIndex = 71
        Me.cblin10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cblin10, "Unité de mesure")
        '
        'txtL
        '
        Me.txtL.Location = New System.Drawing.Point(275, 154)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(64, 20)
        Me.txtL.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(184, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Portée du pont l:"
        Me.ToolTip1.SetToolTip(Me.Label9, "distance entraxe des rails de roulement")
        '
        'txtQC2
        '
        Me.txtQC2.Location = New System.Drawing.Point(275, 81)
        Me.txtQC2.Name = "txtQC2"
        Me.txtQC2.Size = New System.Drawing.Size(64, 20)
        Me.txtQC2.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(127, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Poids propre du chariot Qc:2"
        Me.ToolTip1.SetToolTip(Me.Label7, "Exemple: poutres support du chariot, cables, bogie, etc ...")
        '
        'txtQh
        '
        Me.txtQh.Location = New System.Drawing.Point(275, 117)
        Me.txtQh.Name = "txtQh"
        Me.txtQh.Size = New System.Drawing.Size(64, 20)
        Me.txtQh.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtQh, "Comprends la capacité nominale (ou charge utile) du pont + accessoire de levage (" &
        "crochet, mouffle, etc ...)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Masse à lever Qh:"
        Me.ToolTip1.SetToolTip(Me.Label4, "Comprends la capacité nominale (ou charge utile) du pont + accessoire de levage (" &
        "crochet, mouffle, etc ...)")
        '
        'TxtQc1
        '
        Me.TxtQc1.Location = New System.Drawing.Point(275, 44)
        Me.TxtQc1.Name = "TxtQc1"
        Me.TxtQc1.Size = New System.Drawing.Size(64, 20)
        Me.TxtQc1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Poids propre de l'ossature de l'appareil de levage Qc1:"
        Me.ToolTip1.SetToolTip(Me.Label1, "Exemple: poutres support du chariot, cables, bogie, etc ...")
        '
        'Tb2
        '
        Me.Tb2.Controls.Add(Me.CheckBox1)
        Me.Tb2.Controls.Add(Me.Label6)
        Me.Tb2.Controls.Add(Me.Label46)
        Me.Tb2.Controls.Add(Me.CbLin20)
        Me.Tb2.Controls.Add(Me.txta)
        Me.Tb2.Controls.Add(Me.Label19)
        Me.Tb2.Controls.Add(Me.GroupBox1)
        Me.Tb2.Controls.Add(Me.RbtnCentral)
        Me.Tb2.Controls.Add(Me.RbtnIsole)
        Me.Tb2.Controls.Add(Me.Nudmw)
        Me.Tb2.Controls.Add(Me.Label18)
        Me.Tb2.Controls.Add(Me.txtPhi5)
        Me.Tb2.Controls.Add(Me.Label17)
        Me.Tb2.Controls.Add(Me.Label16)
        Me.Tb2.Controls.Add(Me.Label15)
        Me.Tb2.Controls.Add(Me.Label5)
        Me.Tb2.Controls.Add(Me.BtnHlpPhi5)
        Me.Tb2.Location = New System.Drawing.Point(4, 22)
        Me.Tb2.Name = "Tb2"
        Me.Tb2.Padding = New System.Windows.Forms.Padding(3)
        Me.Tb2.Size = New System.Drawing.Size(984, 429)
        Me.Tb2.TabIndex = 1
        Me.Tb2.Text = "Accélération freinage pont roulant / chariot"
        Me.ToolTip1.SetToolTip(Me.Tb2, "Charges horizontales dues aux accélérations et freinages du pont roulant")
        Me.Tb2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(14, 389)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(648, 17)
        Me.CheckBox1.TabIndex = 111
        Me.CheckBox1.Text = "Suivant EN 1991-3:2006 §2.7.5 : force horizontale HT3 égale à HB2 force de tamponn" &
    "ement du chariot - voir onglet tamponnement."
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "A cocher si application de cette valeur")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Yellow
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(967, 40)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 349)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(370, 15)
        Me.Label46.TabIndex = 76
        Me.Label46.Text = "Efforts développés par les accélérations et décélérations du chariot"
        Me.ToolTip1.SetToolTip(Me.Label46, "Détermination des efforts HL et HT de la norme")
        '
        'CbLin20
        '
        Me.CbLin20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin20.FormattingEnabled = True
        Me.CbLin20.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.CbLin20.Location = New System.Drawing.Point(358, 295)
        Me.CbLin20.Name = "CbLin20"
        Me.CbLin20.Size = New System.Drawing.Size(76, 21)
        Me.CbLin20.TabIndex = 10
        Me.CbLin20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbLin20, "Unité de mesure")
        '
        'txta
        '
        Me.txta.Location = New System.Drawing.Point(287, 295)
        Me.txta.Name = "txta"
        Me.txta.Size = New System.Drawing.Size(50, 20)
        Me.txta.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(81, 298)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(200, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "a - espacement longitudinal entre galets :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtmu)
        Me.GroupBox1.Controls.Add(Me.RbtnAutre)
        Me.GroupBox1.Controls.Add(Me.RbtnElasto)
        Me.GroupBox1.Controls.Add(Me.RbtnAcier)
        Me.GroupBox1.Location = New System.Drawing.Point(78, 205)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 63)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Type de contact:"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Type de contact entre le galet d'entrainement du pont roulant et le rail de roule" &
        "ment.")
        '
        'txtmu
        '
        Me.txtmu.Location = New System.Drawing.Point(300, 28)
        Me.txtmu.Name = "txtmu"
        Me.txtmu.Size = New System.Drawing.Size(50, 20)
        Me.txtmu.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtmu, "Indiquez directement la valeur de µ")
        '
        'RbtnAutre
        '
        Me.RbtnAutre.AutoSize = True
        Me.RbtnAutre.Location = New System.Drawing.Point(241, 29)
        Me.RbtnAutre.Name = "RbtnAutre"
        Me.RbtnAutre.Size = New System.Drawing.Size(53, 17)
        Me.RbtnAutre.TabIndex = 7
        Me.RbtnAutre.TabStop = True
        Me.RbtnAutre.Text = "Autre:"
        Me.ToolTip1.SetToolTip(Me.RbtnAutre, "rentrer directement la valeur de µ")
        Me.RbtnAutre.UseVisualStyleBackColor = True
        '
        'RbtnElasto
        '
        Me.RbtnElasto.AutoSize = True
        Me.RbtnElasto.Location = New System.Drawing.Point(106, 30)
        Me.RbtnElasto.Name = "RbtnElasto"
        Me.RbtnElasto.Size = New System.Drawing.Size(120, 17)
        Me.RbtnElasto.TabIndex = 6
        Me.RbtnElasto.TabStop = True
        Me.RbtnElasto.Text = "Acier sur élastomère"
        Me.ToolTip1.SetToolTip(Me.RbtnElasto, "μ =0,5")
        Me.RbtnElasto.UseVisualStyleBackColor = True
        '
        'RbtnAcier
        '
        Me.RbtnAcier.AutoSize = True
        Me.RbtnAcier.Checked = True
        Me.RbtnAcier.Location = New System.Drawing.Point(6, 29)
        Me.RbtnAcier.Name = "RbtnAcier"
        Me.RbtnAcier.Size = New System.Drawing.Size(92, 17)
        Me.RbtnAcier.TabIndex = 5
        Me.RbtnAcier.TabStop = True
        Me.RbtnAcier.Text = "Acier sur acier"
        Me.ToolTip1.SetToolTip(Me.RbtnAcier, "μ =0,2")
        Me.RbtnAcier.UseVisualStyleBackColor = True
        '
        'RbtnCentral
        '
        Me.RbtnCentral.AutoSize = True
        Me.RbtnCentral.Location = New System.Drawing.Point(352, 163)
        Me.RbtnCentral.Name = "RbtnCentral"
        Me.RbtnCentral.Size = New System.Drawing.Size(173, 17)
        Me.RbtnCentral.TabIndex = 4
        Me.RbtnCentral.TabStop = True
        Me.RbtnCentral.Text = "Système à entrainement central"
        Me.RbtnCentral.UseVisualStyleBackColor = True
        '
        'RbtnIsole
        '
        Me.RbtnIsole.AutoSize = True
        Me.RbtnIsole.Checked = True
        Me.RbtnIsole.Location = New System.Drawing.Point(78, 163)
        Me.RbtnIsole.Name = "RbtnIsole"
        Me.RbtnIsole.Size = New System.Drawing.Size(247, 17)
        Me.RbtnIsole.TabIndex = 3
        Me.RbtnIsole.TabStop = True
        Me.RbtnIsole.Text = "Système avec galets entrainés individuellement"
        Me.RbtnIsole.UseVisualStyleBackColor = True
        '
        'Nudmw
        '
        Me.Nudmw.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Nudmw.Location = New System.Drawing.Point(862, 114)
        Me.Nudmw.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Nudmw.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Nudmw.Name = "Nudmw"
        Me.Nudmw.Size = New System.Drawing.Size(37, 20)
        Me.Nudmw.TabIndex = 2
        Me.Nudmw.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(665, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(188, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "mw - nombre total de galets entrainés :"
        '
        'txtPhi5
        '
        Me.txtPhi5.Location = New System.Drawing.Point(501, 111)
        Me.txtPhi5.Name = "txtPhi5"
        Me.txtPhi5.Size = New System.Drawing.Size(50, 20)
        Me.txtPhi5.TabIndex = 1
        Me.txtPhi5.Text = "1.2"
        Me.ToolTip1.SetToolTip(Me.txtPhi5, "valeur comprise entre 1 et 3.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(353, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "φ5 - coefficient dynamique :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(267, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(75, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(183, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "nr - nombre de poutres de roulement :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(398, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Efforts développés par les accélérations et décélérations du pont roulant"
        Me.ToolTip1.SetToolTip(Me.Label5, "Détermination des efforts HL et HT de la norme")
        '
        'BtnHlpPhi5
        '
        Me.BtnHlpPhi5.AutoSize = True
        Me.BtnHlpPhi5.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPhi5.FlatAppearance.BorderSize = 0
        Me.BtnHlpPhi5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPhi5.Image = CType(resources.GetObject("BtnHlpPhi5.Image"), System.Drawing.Image)
        Me.BtnHlpPhi5.Location = New System.Drawing.Point(572, 109)
        Me.BtnHlpPhi5.Name = "BtnHlpPhi5"
        Me.BtnHlpPhi5.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPhi5.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.BtnHlpPhi5, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpPhi5.UseVisualStyleBackColor = True
        '
        'Tb3
        '
        Me.Tb3.Controls.Add(Me.GroupBox5)
        Me.Tb3.Controls.Add(Me.GbAlpha)
        Me.Tb3.Controls.Add(Me.Label3)
        Me.Tb3.Controls.Add(Me.TC2)
        Me.Tb3.Controls.Add(Me.GroupBox2)
        Me.Tb3.Controls.Add(Me.Label21)
        Me.Tb3.Location = New System.Drawing.Point(4, 22)
        Me.Tb3.Name = "Tb3"
        Me.Tb3.Size = New System.Drawing.Size(984, 429)
        Me.Tb3.TabIndex = 3
        Me.Tb3.Text = "Marche en crabe"
        Me.Tb3.ToolTipText = "Charges horizontales"
        Me.Tb3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RbtnLambdacalcule)
        Me.GroupBox5.Controls.Add(Me.RbtnLambdadirect)
        Me.GroupBox5.Location = New System.Drawing.Point(531, 159)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(450, 43)
        Me.GroupBox5.TabIndex = 117
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Coefficients  λ"
        '
        'RbtnLambdacalcule
        '
        Me.RbtnLambdacalcule.AutoSize = True
        Me.RbtnLambdacalcule.Checked = True
        Me.RbtnLambdacalcule.Location = New System.Drawing.Point(221, 19)
        Me.RbtnLambdacalcule.Name = "RbtnLambdacalcule"
        Me.RbtnLambdacalcule.Size = New System.Drawing.Size(179, 17)
        Me.RbtnLambdacalcule.TabIndex = 1
        Me.RbtnLambdacalcule.TabStop = True
        Me.RbtnLambdacalcule.Text = "Coeff. λ déterminés par le logiciel"
        Me.RbtnLambdacalcule.UseVisualStyleBackColor = True
        '
        'RbtnLambdadirect
        '
        Me.RbtnLambdadirect.AutoSize = True
        Me.RbtnLambdadirect.Enabled = False
        Me.RbtnLambdadirect.Location = New System.Drawing.Point(23, 19)
        Me.RbtnLambdadirect.Name = "RbtnLambdadirect"
        Me.RbtnLambdadirect.Size = New System.Drawing.Size(173, 17)
        Me.RbtnLambdadirect.TabIndex = 0
        Me.RbtnLambdadirect.Text = "Coeff. λ directement renseignés"
        Me.RbtnLambdadirect.UseVisualStyleBackColor = True
        '
        'GbAlpha
        '
        Me.GbAlpha.Controls.Add(Me.RbtnAlphaCal)
        Me.GbAlpha.Controls.Add(Me.ChkbAlphaMaxi)
        Me.GbAlpha.Controls.Add(Me.BtnHlpAlpha)
        Me.GbAlpha.Controls.Add(Me.GbValAlpha)
        Me.GbAlpha.Controls.Add(Me.CbAngl30)
        Me.GbAlpha.Controls.Add(Me.Txtalpha)
        Me.GbAlpha.Controls.Add(Me.RbtnAlphadir)
        Me.GbAlpha.Location = New System.Drawing.Point(11, 159)
        Me.GbAlpha.Name = "GbAlpha"
        Me.GbAlpha.Size = New System.Drawing.Size(497, 253)
        Me.GbAlpha.TabIndex = 109
        Me.GbAlpha.TabStop = False
        Me.GbAlpha.Text = "Angle de marche en crabe - α"
        '
        'RbtnAlphaCal
        '
        Me.RbtnAlphaCal.AutoSize = True
        Me.RbtnAlphaCal.Checked = True
        Me.RbtnAlphaCal.Location = New System.Drawing.Point(12, 56)
        Me.RbtnAlphaCal.Name = "RbtnAlphaCal"
        Me.RbtnAlphaCal.Size = New System.Drawing.Size(313, 17)
        Me.RbtnAlphaCal.TabIndex = 103
        Me.RbtnAlphaCal.TabStop = True
        Me.RbtnAlphaCal.Text = "Valeur de α calculé à partir des valeurs indiquées ci-dessous."
        Me.RbtnAlphaCal.UseVisualStyleBackColor = True
        '
        'ChkbAlphaMaxi
        '
        Me.ChkbAlphaMaxi.AutoSize = True
        Me.ChkbAlphaMaxi.Location = New System.Drawing.Point(394, 23)
        Me.ChkbAlphaMaxi.Name = "ChkbAlphaMaxi"
        Me.ChkbAlphaMaxi.Size = New System.Drawing.Size(65, 17)
        Me.ChkbAlphaMaxi.TabIndex = 102
        Me.ChkbAlphaMaxi.Text = "Val maxi"
        Me.ToolTip1.SetToolTip(Me.ChkbAlphaMaxi, "Cochez pour affecter à α la valeur maximale préconisée par l'EN")
        Me.ChkbAlphaMaxi.UseVisualStyleBackColor = True
        '
        'BtnHlpAlpha
        '
        Me.BtnHlpAlpha.AutoSize = True
        Me.BtnHlpAlpha.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAlpha.FlatAppearance.BorderSize = 0
        Me.BtnHlpAlpha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAlpha.Image = CType(resources.GetObject("BtnHlpAlpha.Image"), System.Drawing.Image)
        Me.BtnHlpAlpha.Location = New System.Drawing.Point(351, 19)
        Me.BtnHlpAlpha.Name = "BtnHlpAlpha"
        Me.BtnHlpAlpha.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAlpha.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.BtnHlpAlpha, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpAlpha.UseVisualStyleBackColor = True
        '
        'GbValAlpha
        '
        Me.GbValAlpha.Controls.Add(Me.Chkby)
        Me.GbValAlpha.Controls.Add(Me.Chkbx)
        Me.GbValAlpha.Controls.Add(Me.Cblin33)
        Me.GbValAlpha.Controls.Add(Me.TxtY)
        Me.GbValAlpha.Controls.Add(Me.Label25)
        Me.GbValAlpha.Controls.Add(Me.Cblin32)
        Me.GbValAlpha.Controls.Add(Me.TxtX)
        Me.GbValAlpha.Controls.Add(Me.Label24)
        Me.GbValAlpha.Controls.Add(Me.CbLin31)
        Me.GbValAlpha.Controls.Add(Me.Txtaext)
        Me.GbValAlpha.Controls.Add(Me.Label23)
        Me.GbValAlpha.Location = New System.Drawing.Point(6, 88)
        Me.GbValAlpha.Name = "GbValAlpha"
        Me.GbValAlpha.Size = New System.Drawing.Size(479, 139)
        Me.GbValAlpha.TabIndex = 100
        Me.GbValAlpha.TabStop = False
        Me.GbValAlpha.Text = "Valeur de α  déterminée par le calcul"
        '
        'Chkby
        '
        Me.Chkby.AutoSize = True
        Me.Chkby.Location = New System.Drawing.Point(411, 102)
        Me.Chkby.Name = "Chkby"
        Me.Chkby.Size = New System.Drawing.Size(62, 17)
        Me.Chkby.TabIndex = 112
        Me.Chkby.Text = "Val mini"
        Me.ToolTip1.SetToolTip(Me.Chkby, "Cochez pour affecter à y la valeur minimale préconisée par l'EN")
        Me.Chkby.UseVisualStyleBackColor = True
        '
        'Chkbx
        '
        Me.Chkbx.AutoSize = True
        Me.Chkbx.Location = New System.Drawing.Point(411, 64)
        Me.Chkbx.Name = "Chkbx"
        Me.Chkbx.Size = New System.Drawing.Size(62, 17)
        Me.Chkbx.TabIndex = 111
        Me.Chkbx.Text = "Val mini"
        Me.ToolTip1.SetToolTip(Me.Chkbx, "Cochez pour affecter à x la valeur minimale préconisée par l'EN")
        Me.Chkbx.UseVisualStyleBackColor = True
        '
        'Cblin33
        '
        Me.Cblin33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin33.FormattingEnabled = True
        Me.Cblin33.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.Cblin33.Location = New System.Drawing.Point(318, 100)
        Me.Cblin33.Name = "Cblin33"
        Me.Cblin33.Size = New System.Drawing.Size(74, 21)
        Me.Cblin33.TabIndex = 110
        Me.Cblin33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cblin33, "Unité de mesure")
        '
        'TxtY
        '
        Me.TxtY.Location = New System.Drawing.Point(247, 100)
        Me.TxtY.Name = "TxtY"
        Me.TxtY.Size = New System.Drawing.Size(50, 20)
        Me.TxtY.TabIndex = 109
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(31, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(210, 13)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "y - usure du rail et du dispositif de guidage :"
        '
        'Cblin32
        '
        Me.Cblin32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin32.FormattingEnabled = True
        Me.Cblin32.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.Cblin32.Location = New System.Drawing.Point(318, 62)
        Me.Cblin32.Name = "Cblin32"
        Me.Cblin32.Size = New System.Drawing.Size(74, 21)
        Me.Cblin32.TabIndex = 107
        Me.Cblin32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cblin32, "Unité de mesure")
        '
        'TxtX
        '
        Me.TxtX.Location = New System.Drawing.Point(247, 62)
        Me.TxtX.Name = "TxtX"
        Me.TxtX.Size = New System.Drawing.Size(50, 20)
        Me.TxtX.TabIndex = 106
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(235, 13)
        Me.Label24.TabIndex = 105
        Me.Label24.Text = "x - gabarit entre le rail et le dispositif de guidage :"
        '
        'CbLin31
        '
        Me.CbLin31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin31.FormattingEnabled = True
        Me.CbLin31.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.CbLin31.Location = New System.Drawing.Point(318, 20)
        Me.CbLin31.Name = "CbLin31"
        Me.CbLin31.Size = New System.Drawing.Size(74, 21)
        Me.CbLin31.TabIndex = 101
        Me.CbLin31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbLin31, "Unité de mesure")
        '
        'Txtaext
        '
        Me.Txtaext.Location = New System.Drawing.Point(247, 20)
        Me.Txtaext.Name = "Txtaext"
        Me.Txtaext.Size = New System.Drawing.Size(50, 20)
        Me.Txtaext.TabIndex = 100
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(48, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 13)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "aext - distance entre dispositif guidage :"
        Me.ToolTip1.SetToolTip(Me.Label23, "distance longitudinale entre les dispositifs de guidage (galets de guidage ou fla" &
        "sque de galets porteurs)")
        '
        'CbAngl30
        '
        Me.CbAngl30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAngl30.FormattingEnabled = True
        Me.CbAngl30.Items.AddRange(New Object() {"(rad)", "(d°)"})
        Me.CbAngl30.Location = New System.Drawing.Point(282, 21)
        Me.CbAngl30.Name = "CbAngl30"
        Me.CbAngl30.Size = New System.Drawing.Size(63, 21)
        Me.CbAngl30.TabIndex = 99
        Me.CbAngl30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbAngl30, "Unité de mesure")
        '
        'Txtalpha
        '
        Me.Txtalpha.Location = New System.Drawing.Point(208, 21)
        Me.Txtalpha.Name = "Txtalpha"
        Me.Txtalpha.Size = New System.Drawing.Size(50, 20)
        Me.Txtalpha.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.Txtalpha, "Valeur de l'angle de marche en crabe du pont roulant")
        '
        'RbtnAlphadir
        '
        Me.RbtnAlphadir.AutoSize = True
        Me.RbtnAlphadir.Location = New System.Drawing.Point(12, 22)
        Me.RbtnAlphadir.Name = "RbtnAlphadir"
        Me.RbtnAlphadir.Size = New System.Drawing.Size(190, 17)
        Me.RbtnAlphadir.TabIndex = 1
        Me.RbtnAlphadir.Text = "Valeur renseignée directement - α :"
        Me.RbtnAlphadir.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(970, 40)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'TC2
        '
        Me.TC2.Controls.Add(Me.TabPage1)
        Me.TC2.Controls.Add(Me.TabPage2)
        Me.TC2.Location = New System.Drawing.Point(527, 216)
        Me.TC2.Name = "TC2"
        Me.TC2.SelectedIndex = 0
        Me.TC2.Size = New System.Drawing.Size(454, 196)
        Me.TC2.TabIndex = 105
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.BtnLambdaPlus)
        Me.TabPage1.Controls.Add(Me.BtnLambdaMoins)
        Me.TabPage1.Controls.Add(Me.lblNumPaireLambda)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.TxtLs2T)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.TxtLs1T)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.TxtLs2l)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.TxtLs1l)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(446, 170)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Coeff. λ directement renseignés"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(38, 117)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(154, 13)
        Me.Label48.TabIndex = 124
        Me.Label48.Text = "Galet sur rail de roulement n°2 :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(38, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(154, 13)
        Me.Label47.TabIndex = 123
        Me.Label47.Text = "Galet sur rail de roulement n°1 :"
        '
        'BtnLambdaPlus
        '
        Me.BtnLambdaPlus.Enabled = False
        Me.BtnLambdaPlus.Image = My.Resources.Resources.ARW02RT
        Me.BtnLambdaPlus.Location = New System.Drawing.Point(236, 18)
        Me.BtnLambdaPlus.Name = "BtnLambdaPlus"
        Me.BtnLambdaPlus.Size = New System.Drawing.Size(36, 23)
        Me.BtnLambdaPlus.TabIndex = 122
        Me.BtnLambdaPlus.UseVisualStyleBackColor = True
        '
        'BtnLambdaMoins
        '
        Me.BtnLambdaMoins.Enabled = False
        Me.BtnLambdaMoins.Image = My.Resources.Resources.ARW02LT
        Me.BtnLambdaMoins.Location = New System.Drawing.Point(189, 18)
        Me.BtnLambdaMoins.Name = "BtnLambdaMoins"
        Me.BtnLambdaMoins.Size = New System.Drawing.Size(36, 23)
        Me.BtnLambdaMoins.TabIndex = 121
        Me.BtnLambdaMoins.UseVisualStyleBackColor = True
        '
        'lblNumPaireLambda
        '
        Me.lblNumPaireLambda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumPaireLambda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNumPaireLambda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPaireLambda.Location = New System.Drawing.Point(138, 20)
        Me.lblNumPaireLambda.Name = "lblNumPaireLambda"
        Me.lblNumPaireLambda.Size = New System.Drawing.Size(18, 20)
        Me.lblNumPaireLambda.TabIndex = 120
        Me.lblNumPaireLambda.Text = "1"
        Me.lblNumPaireLambda.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(47, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(85, 13)
        Me.Label32.TabIndex = 119
        Me.Label32.Text = "Paire de galet n°"
        '
        'TxtLs2T
        '
        Me.TxtLs2T.Enabled = False
        Me.TxtLs2T.Location = New System.Drawing.Point(235, 140)
        Me.TxtLs2T.Name = "TxtLs2T"
        Me.TxtLs2T.Size = New System.Drawing.Size(50, 20)
        Me.TxtLs2T.TabIndex = 82
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(192, 143)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 81
        Me.Label29.Text = "λS2T :"
        '
        'TxtLs1T
        '
        Me.TxtLs1T.Enabled = False
        Me.TxtLs1T.Location = New System.Drawing.Point(235, 80)
        Me.TxtLs1T.Name = "TxtLs1T"
        Me.TxtLs1T.Size = New System.Drawing.Size(50, 20)
        Me.TxtLs1T.TabIndex = 80
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(192, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "λS1T :"
        '
        'TxtLs2l
        '
        Me.TxtLs2l.Enabled = False
        Me.TxtLs2l.Location = New System.Drawing.Point(81, 140)
        Me.TxtLs2l.Name = "TxtLs2l"
        Me.TxtLs2l.Size = New System.Drawing.Size(50, 20)
        Me.TxtLs2l.TabIndex = 78
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(38, 143)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 77
        Me.Label27.Text = "λS2L :"
        '
        'TxtLs1l
        '
        Me.TxtLs1l.Enabled = False
        Me.TxtLs1l.Location = New System.Drawing.Point(81, 80)
        Me.TxtLs1l.Name = "TxtLs1l"
        Me.TxtLs1l.Size = New System.Drawing.Size(50, 20)
        Me.TxtLs1l.TabIndex = 76
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(38, 83)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 13)
        Me.Label26.TabIndex = 75
        Me.Label26.Text = "λS1L :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BtnHlpCrabe)
        Me.TabPage2.Controls.Add(Me.BtnPlus)
        Me.TabPage2.Controls.Add(Me.BtnMoins)
        Me.TabPage2.Controls.Add(Me.lblNumPaire)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.CbLin34)
        Me.TabPage2.Controls.Add(Me.Txtej)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.RbtnGalIFM)
        Me.TabPage2.Controls.Add(Me.RbtnGalCFM)
        Me.TabPage2.Controls.Add(Me.RbtnGalIFF)
        Me.TabPage2.Controls.Add(Me.RbtnGalCFF)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(446, 170)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Coeff. λ déterminés par le logiciel"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BtnPlus
        '
        Me.BtnPlus.Image = My.Resources.Resources.ARW02RT
        Me.BtnPlus.Location = New System.Drawing.Point(242, 12)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.Size = New System.Drawing.Size(36, 23)
        Me.BtnPlus.TabIndex = 118
        Me.BtnPlus.UseVisualStyleBackColor = True
        '
        'BtnMoins
        '
        Me.BtnMoins.Image = My.Resources.Resources.ARW02LT
        Me.BtnMoins.Location = New System.Drawing.Point(195, 12)
        Me.BtnMoins.Name = "BtnMoins"
        Me.BtnMoins.Size = New System.Drawing.Size(36, 23)
        Me.BtnMoins.TabIndex = 117
        Me.BtnMoins.UseVisualStyleBackColor = True
        '
        'lblNumPaire
        '
        Me.lblNumPaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumPaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNumPaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPaire.Location = New System.Drawing.Point(147, 14)
        Me.lblNumPaire.Name = "lblNumPaire"
        Me.lblNumPaire.Size = New System.Drawing.Size(18, 20)
        Me.lblNumPaire.TabIndex = 116
        Me.lblNumPaire.Text = "1"
        Me.lblNumPaire.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(51, 17)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 13)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = "Paire de galets n°"
        '
        'CbLin34
        '
        Me.CbLin34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin34.FormattingEnabled = True
        Me.CbLin34.Items.AddRange(New Object() {"(m)", "(cm)", "(mm)"})
        Me.CbLin34.Location = New System.Drawing.Point(192, 132)
        Me.CbLin34.Name = "CbLin34"
        Me.CbLin34.Size = New System.Drawing.Size(72, 21)
        Me.CbLin34.TabIndex = 112
        Me.CbLin34.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbLin34, "Unité de mesure")
        '
        'Txtej
        '
        Me.Txtej.Location = New System.Drawing.Point(122, 132)
        Me.Txtej.Name = "Txtej"
        Me.Txtej.Size = New System.Drawing.Size(50, 20)
        Me.Txtej.TabIndex = 111
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("French Script MT", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(82, 126)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 27)
        Me.Label33.TabIndex = 110
        Me.Label33.Text = "ej :"
        Me.ToolTip1.SetToolTip(Me.Label33, "distance entre la paire de galet j et le dispositif de guidage concerné")
        '
        'RbtnGalIFM
        '
        Me.RbtnGalIFM.AutoSize = True
        Me.RbtnGalIFM.Location = New System.Drawing.Point(217, 92)
        Me.RbtnGalIFM.Name = "RbtnGalIFM"
        Me.RbtnGalIFM.Size = New System.Drawing.Size(141, 17)
        Me.RbtnGalIFM.TabIndex = 3
        Me.RbtnGalIFM.Text = "Indépendant Fixe Mobile"
        Me.RbtnGalIFM.UseVisualStyleBackColor = True
        '
        'RbtnGalCFM
        '
        Me.RbtnGalCFM.AutoSize = True
        Me.RbtnGalCFM.Location = New System.Drawing.Point(87, 92)
        Me.RbtnGalCFM.Name = "RbtnGalCFM"
        Me.RbtnGalCFM.Size = New System.Drawing.Size(114, 17)
        Me.RbtnGalCFM.TabIndex = 2
        Me.RbtnGalCFM.Text = "Couplé Fixe Mobile"
        Me.RbtnGalCFM.UseVisualStyleBackColor = True
        '
        'RbtnGalIFF
        '
        Me.RbtnGalIFF.AutoSize = True
        Me.RbtnGalIFF.Location = New System.Drawing.Point(217, 51)
        Me.RbtnGalIFF.Name = "RbtnGalIFF"
        Me.RbtnGalIFF.Size = New System.Drawing.Size(129, 17)
        Me.RbtnGalIFF.TabIndex = 1
        Me.RbtnGalIFF.Text = "Indépendant Fixe Fixe"
        Me.RbtnGalIFF.UseVisualStyleBackColor = True
        '
        'RbtnGalCFF
        '
        Me.RbtnGalCFF.AutoSize = True
        Me.RbtnGalCFF.Location = New System.Drawing.Point(87, 51)
        Me.RbtnGalCFF.Name = "RbtnGalCFF"
        Me.RbtnGalCFF.Size = New System.Drawing.Size(102, 17)
        Me.RbtnGalCFF.TabIndex = 0
        Me.RbtnGalCFF.Text = "Couplé Fixe Fixe"
        Me.RbtnGalCFF.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RbtnGuidageFlasqueDB)
        Me.GroupBox2.Controls.Add(Me.RbtnGuidageFlasqueSB)
        Me.GroupBox2.Controls.Add(Me.RbtnGuidageGalet)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(970, 43)
        Me.GroupBox2.TabIndex = 95
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type de guidage:"
        '
        'RbtnGuidageFlasqueDB
        '
        Me.RbtnGuidageFlasqueDB.AutoSize = True
        Me.RbtnGuidageFlasqueDB.Location = New System.Drawing.Point(657, 19)
        Me.RbtnGuidageFlasqueDB.Name = "RbtnGuidageFlasqueDB"
        Me.RbtnGuidageFlasqueDB.Size = New System.Drawing.Size(307, 17)
        Me.RbtnGuidageFlasqueDB.TabIndex = 2
        Me.RbtnGuidageFlasqueDB.Text = "guidage par les flasques des galets porteurs - double boudin"
        Me.RbtnGuidageFlasqueDB.UseVisualStyleBackColor = True
        '
        'RbtnGuidageFlasqueSB
        '
        Me.RbtnGuidageFlasqueSB.AutoSize = True
        Me.RbtnGuidageFlasqueSB.Checked = True
        Me.RbtnGuidageFlasqueSB.Location = New System.Drawing.Point(347, 19)
        Me.RbtnGuidageFlasqueSB.Name = "RbtnGuidageFlasqueSB"
        Me.RbtnGuidageFlasqueSB.Size = New System.Drawing.Size(304, 17)
        Me.RbtnGuidageFlasqueSB.TabIndex = 1
        Me.RbtnGuidageFlasqueSB.TabStop = True
        Me.RbtnGuidageFlasqueSB.Text = "guidage par les flasques des galets porteurs - simple boudin"
        Me.RbtnGuidageFlasqueSB.UseVisualStyleBackColor = True
        '
        'RbtnGuidageGalet
        '
        Me.RbtnGuidageGalet.AutoSize = True
        Me.RbtnGuidageGalet.Location = New System.Drawing.Point(12, 19)
        Me.RbtnGuidageGalet.Name = "RbtnGuidageGalet"
        Me.RbtnGuidageGalet.Size = New System.Drawing.Size(326, 17)
        Me.RbtnGuidageGalet.TabIndex = 0
        Me.RbtnGuidageGalet.Text = "guidage par des galets de guidage différents des galets porteurs"
        Me.RbtnGuidageGalet.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(14, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(322, 15)
        Me.Label21.TabIndex = 91
        Me.Label21.Text = "Efforts développés par la marche en crabe du pont roulant"
        '
        'Tb4
        '
        Me.Tb4.Controls.Add(Me.GroupBox4)
        Me.Tb4.Controls.Add(Me.RadioButton13)
        Me.Tb4.Controls.Add(Me.Label39)
        Me.Tb4.Controls.Add(Me.Label38)
        Me.Tb4.Controls.Add(Me.Label37)
        Me.Tb4.Controls.Add(Me.TxtSb)
        Me.Tb4.Controls.Add(Me.Label36)
        Me.Tb4.Controls.Add(Me.CbV40)
        Me.Tb4.Controls.Add(Me.TxtV1)
        Me.Tb4.Controls.Add(Me.Label35)
        Me.Tb4.Location = New System.Drawing.Point(4, 22)
        Me.Tb4.Name = "Tb4"
        Me.Tb4.Size = New System.Drawing.Size(984, 429)
        Me.Tb4.TabIndex = 4
        Me.Tb4.Text = "Tamponnement"
        Me.Tb4.ToolTipText = "Action accidentelle liée au déplacement du pont et/ou du chariot"
        Me.Tb4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtQsib)
        Me.GroupBox4.Controls.Add(Me.TxtPhi7)
        Me.GroupBox4.Controls.Add(Me.RbtnPhi7Qsib)
        Me.GroupBox4.Controls.Add(Me.RbtnPhi7Direct)
        Me.GroupBox4.Location = New System.Drawing.Point(41, 158)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(279, 100)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Coefficient dynamique φ7"
        '
        'TxtQsib
        '
        Me.TxtQsib.Location = New System.Drawing.Point(191, 54)
        Me.TxtQsib.Name = "TxtQsib"
        Me.TxtQsib.Size = New System.Drawing.Size(64, 20)
        Me.TxtQsib.TabIndex = 6
        '
        'TxtPhi7
        '
        Me.TxtPhi7.Location = New System.Drawing.Point(191, 20)
        Me.TxtPhi7.Name = "TxtPhi7"
        Me.TxtPhi7.Size = New System.Drawing.Size(64, 20)
        Me.TxtPhi7.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtPhi7, " φ7 doit être supérieur à 1,25")
        '
        'RbtnPhi7Qsib
        '
        Me.RbtnPhi7Qsib.AutoSize = True
        Me.RbtnPhi7Qsib.Location = New System.Drawing.Point(6, 55)
        Me.RbtnPhi7Qsib.Name = "RbtnPhi7Qsib"
        Me.RbtnPhi7Qsib.Size = New System.Drawing.Size(165, 17)
        Me.RbtnPhi7Qsib.TabIndex = 5
        Me.RbtnPhi7Qsib.Text = "φ7 calculé suivant valeur  ξb:"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi7Qsib, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi7Qsib.UseVisualStyleBackColor = True
        '
        'RbtnPhi7Direct
        '
        Me.RbtnPhi7Direct.AutoSize = True
        Me.RbtnPhi7Direct.Checked = True
        Me.RbtnPhi7Direct.Location = New System.Drawing.Point(6, 21)
        Me.RbtnPhi7Direct.Name = "RbtnPhi7Direct"
        Me.RbtnPhi7Direct.Size = New System.Drawing.Size(136, 17)
        Me.RbtnPhi7Direct.TabIndex = 3
        Me.RbtnPhi7Direct.TabStop = True
        Me.RbtnPhi7Direct.Text = "φ7 connu directement :"
        Me.ToolTip1.SetToolTip(Me.RbtnPhi7Direct, "A cocher si le coefficient dynamique φ7 est connu")
        Me.RbtnPhi7Direct.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Location = New System.Drawing.Point(23, 337)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(520, 17)
        Me.RadioButton13.TabIndex = 93
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Suivant méthodologie proposée par EN 1991-3:2006 §2.11.2 : HB2 = 10% (masse à lev" &
    "er + poids chariot)"
        Me.ToolTip1.SetToolTip(Me.RadioButton13, "A cocher si application de cette valeur")
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(290, 113)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 13)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "(N/m)"
        Me.ToolTip1.SetToolTip(Me.Label39, "Vitesse de déplacement longitudinal du pont roulant = vitesse nominale")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(4, 289)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(320, 15)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "Force de tamponnement liée au déplacement du chariot :"
        Me.ToolTip1.SetToolTip(Me.Label38, "Détermination des efforts HL et HT de la norme")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(4, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(387, 15)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "Force de tamponnement liée au déplacement de l'appareil de levage:"
        Me.ToolTip1.SetToolTip(Me.Label37, "Détermination des efforts HL et HT de la norme")
        '
        'TxtSb
        '
        Me.TxtSb.Location = New System.Drawing.Point(208, 110)
        Me.TxtSb.Name = "TxtSb"
        Me.TxtSb.Size = New System.Drawing.Size(64, 20)
        Me.TxtSb.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(38, 113)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(164, 13)
        Me.Label36.TabIndex = 85
        Me.Label36.Text = "Constante de raideur du tampon :"
        Me.ToolTip1.SetToolTip(Me.Label36, "Vitesse de déplacement longitudinal du pont roulant = vitesse nominale")
        '
        'CbV40
        '
        Me.CbV40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbV40.FormattingEnabled = True
        Me.CbV40.Items.AddRange(New Object() {"m/s", "m/mn"})
        Me.CbV40.Location = New System.Drawing.Point(293, 66)
        Me.CbV40.Name = "CbV40"
        Me.CbV40.Size = New System.Drawing.Size(90, 21)
        Me.CbV40.TabIndex = 84
        Me.CbV40.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbV40, "Unité de mesure")
        '
        'TxtV1
        '
        Me.TxtV1.Location = New System.Drawing.Point(208, 67)
        Me.TxtV1.Name = "TxtV1"
        Me.TxtV1.Size = New System.Drawing.Size(64, 20)
        Me.TxtV1.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 69)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(182, 13)
        Me.Label35.TabIndex = 82
        Me.Label35.Text = "Vitesse de déplacement longitudinal :"
        Me.ToolTip1.SetToolTip(Me.Label35, "Vitesse de déplacement longitudinal du pont roulant = vitesse nominale")
        '
        'Tb5
        '
        Me.Tb5.Controls.Add(Me.BtnHlpFatigue)
        Me.Tb5.Controls.Add(Me.Label41)
        Me.Tb5.Controls.Add(Me.Label14)
        Me.Tb5.Controls.Add(Me.CbFatigue)
        Me.Tb5.Location = New System.Drawing.Point(4, 22)
        Me.Tb5.Name = "Tb5"
        Me.Tb5.Size = New System.Drawing.Size(984, 429)
        Me.Tb5.TabIndex = 5
        Me.Tb5.Text = "Charges de fatigue"
        Me.Tb5.UseVisualStyleBackColor = True
        '
        'BtnHlpFatigue
        '
        Me.BtnHlpFatigue.AutoSize = True
        Me.BtnHlpFatigue.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpFatigue.FlatAppearance.BorderSize = 0
        Me.BtnHlpFatigue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpFatigue.Image = CType(resources.GetObject("BtnHlpFatigue.Image"), System.Drawing.Image)
        Me.BtnHlpFatigue.Location = New System.Drawing.Point(422, 74)
        Me.BtnHlpFatigue.Name = "BtnHlpFatigue"
        Me.BtnHlpFatigue.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpFatigue.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.BtnHlpFatigue, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpFatigue.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(28, 26)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(700, 16)
        Me.Label41.TabIndex = 92
        Me.Label41.Text = "Détermination de la charge de fatigue suivant la méthode simplifiée du §9.12.1(4)" &
    " de l'EN1991-3:2006"
        Me.ToolTip1.SetToolTip(Me.Label41, "Voir tableau 2.12 et annexe B de l'EN1991-3:2006")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(28, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(287, 13)
        Me.Label14.TabIndex = 91
        Me.Label14.Text = "Classification des actions de fatigue de levage de l'appareil:"
        Me.ToolTip1.SetToolTip(Me.Label14, "Voir tableau 2.11 et annexe B de l'EN1991-3:2006")
        '
        'CbFatigue
        '
        Me.CbFatigue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbFatigue.FormattingEnabled = True
        Me.CbFatigue.Items.AddRange(New Object() {"S0", "S1", "S2", "S3", "S4", "S5", "S6", "S7", "S8", "S9"})
        Me.CbFatigue.Location = New System.Drawing.Point(321, 76)
        Me.CbFatigue.Name = "CbFatigue"
        Me.CbFatigue.Size = New System.Drawing.Size(64, 21)
        Me.CbFatigue.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.CbFatigue, "Suivant annexe B de l'EN1991-3")
        '
        'Tb6
        '
        Me.Tb6.Controls.Add(Me.DGV1)
        Me.Tb6.Location = New System.Drawing.Point(4, 22)
        Me.Tb6.Name = "Tb6"
        Me.Tb6.Size = New System.Drawing.Size(984, 429)
        Me.Tb6.TabIndex = 2
        Me.Tb6.Text = "Efforts calculés"
        Me.Tb6.UseVisualStyleBackColor = True
        '
        'DGV1
        '
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.C6, Me.C7, Me.C8, Me.C9, Me.C10, Me.C11, Me.C12, Me.C13, Me.C14, Me.C15})
        Me.DGV1.Location = New System.Drawing.Point(3, 6)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersWidth = 40
        Me.DGV1.Size = New System.Drawing.Size(982, 420)
        Me.DGV1.TabIndex = 3
        '
        'C1
        '
        Me.C1.HeaderText = "Charges - Actions"
        Me.C1.Name = "C1"
        '
        'C2
        '
        Me.C2.HeaderText = "Symbole"
        Me.C2.Name = "C2"
        '
        'C3
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.C3.DefaultCellStyle = DataGridViewCellStyle1
        Me.C3.HeaderText = "ELU 1"
        Me.C3.Name = "C3"
        '
        'C4
        '
        Me.C4.HeaderText = "ELU 2"
        Me.C4.Name = "C4"
        '
        'C5
        '
        Me.C5.HeaderText = "ELU 3"
        Me.C5.Name = "C5"
        '
        'C6
        '
        Me.C6.HeaderText = "ELU 4"
        Me.C6.Name = "C6"
        '
        'C7
        '
        Me.C7.HeaderText = "ELU 5"
        Me.C7.Name = "C7"
        '
        'C8
        '
        Me.C8.HeaderText = "ELU 6"
        Me.C8.Name = "C8"
        '
        'C9
        '
        Me.C9.HeaderText = "ELU 7"
        Me.C9.Name = "C9"
        '
        'C10
        '
        Me.C10.HeaderText = "Essai statique"
        Me.C10.Name = "C10"
        '
        'C11
        '
        Me.C11.HeaderText = "Essai dynamique"
        Me.C11.Name = "C11"
        '
        'C12
        '
        Me.C12.HeaderText = "Acc. 1"
        Me.C12.Name = "C12"
        '
        'C13
        '
        Me.C13.HeaderText = "Acc. 2"
        Me.C13.Name = "C13"
        '
        'C14
        '
        Me.C14.HeaderText = "Fatigue 1"
        Me.C14.Name = "C14"
        '
        'C15
        '
        Me.C15.HeaderText = "Fatigue 2"
        Me.C15.Name = "C15"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = My.Resources.Resources.EXPORTCLIPBOARD
        Me.BtnEdit.Location = New System.Drawing.Point(890, 473)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 212
        Me.BtnEdit.Text = "    Editer"
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnEdit, "Cliquer pour éditer les efforts sous forme de note de calcul au format rtf")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnZero
        '
        Me.BtnZero.Image = My.Resources.Resources.delete
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(12, 473)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(110, 25)
        Me.BtnZero.TabIndex = 211
        Me.BtnZero.Text = "Effacer"
        Me.ToolTip1.SetToolTip(Me.BtnZero, "Effacer toutes les variables affichées")
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = My.Resources.Resources.data
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(407, 473)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(110, 25)
        Me.BtnSauvegarde.TabIndex = 210
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = My.Resources.Resources.Ouvrir
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(259, 473)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(110, 25)
        Me.BtnFichier.TabIndex = 209
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = My.Resources.Resources.valider
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(555, 473)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 208
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lancer le calcul pour la détermination les efforts")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "aa"
        '
        'BtnHlpCrabe
        '
        Me.BtnHlpCrabe.AutoSize = True
        Me.BtnHlpCrabe.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCrabe.FlatAppearance.BorderSize = 0
        Me.BtnHlpCrabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCrabe.Image = CType(resources.GetObject("BtnHlpCrabe.Image"), System.Drawing.Image)
        Me.BtnHlpCrabe.Location = New System.Drawing.Point(398, 12)
        Me.BtnHlpCrabe.Name = "BtnHlpCrabe"
        Me.BtnHlpCrabe.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCrabe.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.BtnHlpCrabe, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpCrabe.UseVisualStyleBackColor = True
        '
        'frmEffPR
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 520)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnZero)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.TC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEffPR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Efforts induits par les pont-roulants suivant EN 1991-3"
        Me.TC1.ResumeLayout(False)
        Me.Tb0.ResumeLayout(False)
        Me.Tb0.PerformLayout()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TB1.ResumeLayout(False)
        Me.TB1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Gbphi3.ResumeLayout(False)
        Me.Gbphi3.PerformLayout()
        Me.GbPhi2.ResumeLayout(False)
        Me.GbPhi2.PerformLayout()
        CType(Me.NudGalP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb2.ResumeLayout(False)
        Me.Tb2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Nudmw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb3.ResumeLayout(False)
        Me.Tb3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GbAlpha.ResumeLayout(False)
        Me.GbAlpha.PerformLayout()
        Me.GbValAlpha.ResumeLayout(False)
        Me.GbValAlpha.PerformLayout()
        Me.TC2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Tb4.ResumeLayout(False)
        Me.Tb4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Tb5.ResumeLayout(False)
        Me.Tb5.PerformLayout()
        Me.Tb6.ResumeLayout(False)
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
