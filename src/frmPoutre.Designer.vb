<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPoutre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtNomPoutre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextG = New System.Windows.Forms.TextBox()
        Me.LblGUnite = New System.Windows.Forms.Label()
        Me.BtnHlpG = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtQ = New System.Windows.Forms.TextBox()
        Me.LblQUnite = New System.Windows.Forms.Label()
        Me.BtnHlpQ = New System.Windows.Forms.Button()
        Me.lblPsi0Q = New System.Windows.Forms.Label()
        Me.TxtPsi0Q = New System.Windows.Forms.TextBox()
        Me.LblPsi2Q = New System.Windows.Forms.Label()
        Me.TxtPsi2Q = New System.Windows.Forms.TextBox()
        Me.ChkbNeige = New System.Windows.Forms.CheckBox()
        Me.BtnHlpNeige = New System.Windows.Forms.Button()
        Me.LblNeigeCar = New System.Windows.Forms.Label()
        Me.TxtSn = New System.Windows.Forms.TextBox()
        Me.LblNeigeCarUnite = New System.Windows.Forms.Label()
        Me.ChkbAltitude = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBFleche = New System.Windows.Forms.ComboBox()
        Me.BtnHlpFleche = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.CBacier = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CBappui = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GBdevers = New System.Windows.Forms.GroupBox()
        Me.RbtnDevers0 = New System.Windows.Forms.RadioButton()
        Me.RbtnDevers1 = New System.Windows.Forms.RadioButton()
        Me.RbtnDevers2 = New System.Windows.Forms.RadioButton()
        Me.LblDeversNb = New System.Windows.Forms.Label()
        Me.TxtDeversNb = New System.Windows.Forms.TextBox()
        Me.BtnHlpDevers = New System.Windows.Forms.Button()
        Me.GBMcr = New System.Windows.Forms.GroupBox()
        Me.RbtnMcrProg = New System.Windows.Forms.RadioButton()
        Me.RbtnMcrLtBeam = New System.Windows.Forms.RadioButton()
        Me.LblMcr = New System.Windows.Forms.Label()
        Me.TxtMcr = New System.Windows.Forms.TextBox()
        Me.LblMcrUnite = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GBdevers.SuspendLayout()
        Me.GBMcr.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = My.Resources.Resources.Ouvrir
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(20, 60)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(125, 25)
        Me.BtnFichier.TabIndex = 1
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Appel à un fichier de données enregistrées")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = My.Resources.Resources.data
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(20, 110)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(125, 25)
        Me.BtnSauvegarde.TabIndex = 2
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder dans un fichier les données renseignées à l'écran")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnZero
        '
        Me.BtnZero.Image = My.Resources.Resources.delete
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(20, 160)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(125, 25)
        Me.BtnZero.TabIndex = 3
        Me.BtnZero.Text = "Effacer"
        Me.ToolTip1.SetToolTip(Me.BtnZero, "Effacer toutes les variables")
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = My.Resources.Resources.valider
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(20, 210)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(125, 25)
        Me.BtnCalcul.TabIndex = 4
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Lance le calcul et affiche les résultats")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(20, 260)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(125, 25)
        Me.BtnAide.TabIndex = 5
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Afficher l'aide générale du calcul de poutres")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(20, 310)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(125, 25)
        Me.BtnQuitter.TabIndex = 6
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(180, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Nom de la poutre :"
        '
        'txtNomPoutre
        '
        Me.txtNomPoutre.Location = New System.Drawing.Point(330, 20)
        Me.txtNomPoutre.Name = "txtNomPoutre"
        Me.txtNomPoutre.Size = New System.Drawing.Size(150, 20)
        Me.txtNomPoutre.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Charges réparties identiques sur toutes les travées :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Charge permanente G :"
        '
        'TextG
        '
        Me.TextG.Location = New System.Drawing.Point(330, 70)
        Me.TextG.Name = "TextG"
        Me.TextG.Size = New System.Drawing.Size(60, 20)
        Me.TextG.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TextG, "Charges permanentes hors poids propre du profilé, ajouté par le programme")
        '
        'LblGUnite
        '
        Me.LblGUnite.AutoSize = True
        Me.LblGUnite.Location = New System.Drawing.Point(395, 73)
        Me.LblGUnite.Name = "LblGUnite"
        Me.LblGUnite.TabIndex = 12
        Me.LblGUnite.Text = "daN/ml"
        '
        'BtnHlpG
        '
        Me.BtnHlpG.AutoSize = True
        Me.BtnHlpG.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpG.FlatAppearance.BorderSize = 0
        Me.BtnHlpG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpG.Image = My.Resources.Resources.aide
        Me.BtnHlpG.Location = New System.Drawing.Point(445, 68)
        Me.BtnHlpG.Name = "BtnHlpG"
        Me.BtnHlpG.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpG.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.BtnHlpG, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpG.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Charge d'exploitation Q :"
        '
        'TxtQ
        '
        Me.TxtQ.Location = New System.Drawing.Point(330, 100)
        Me.TxtQ.Name = "TxtQ"
        Me.TxtQ.Size = New System.Drawing.Size(60, 20)
        Me.TxtQ.TabIndex = 15
        '
        'LblQUnite
        '
        Me.LblQUnite.AutoSize = True
        Me.LblQUnite.Location = New System.Drawing.Point(395, 103)
        Me.LblQUnite.Name = "LblQUnite"
        Me.LblQUnite.TabIndex = 16
        Me.LblQUnite.Text = "daN/ml"
        '
        'BtnHlpQ
        '
        Me.BtnHlpQ.AutoSize = True
        Me.BtnHlpQ.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpQ.FlatAppearance.BorderSize = 0
        Me.BtnHlpQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpQ.Image = My.Resources.Resources.aide
        Me.BtnHlpQ.Location = New System.Drawing.Point(445, 98)
        Me.BtnHlpQ.Name = "BtnHlpQ"
        Me.BtnHlpQ.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpQ.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.BtnHlpQ, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpQ.UseVisualStyleBackColor = True
        '
        'lblPsi0Q
        '
        Me.lblPsi0Q.AutoSize = True
        Me.lblPsi0Q.Location = New System.Drawing.Point(200, 133)
        Me.lblPsi0Q.Name = "lblPsi0Q"
        Me.lblPsi0Q.TabIndex = 18
        Me.lblPsi0Q.Text = "ψ0 :"
        '
        'TxtPsi0Q
        '
        Me.TxtPsi0Q.Location = New System.Drawing.Point(240, 130)
        Me.TxtPsi0Q.Name = "TxtPsi0Q"
        Me.TxtPsi0Q.Size = New System.Drawing.Size(45, 20)
        Me.TxtPsi0Q.TabIndex = 19
        '
        'LblPsi2Q
        '
        Me.LblPsi2Q.AutoSize = True
        Me.LblPsi2Q.Location = New System.Drawing.Point(300, 133)
        Me.LblPsi2Q.Name = "LblPsi2Q"
        Me.LblPsi2Q.TabIndex = 20
        Me.LblPsi2Q.Text = "ψ2 :"
        '
        'TxtPsi2Q
        '
        Me.TxtPsi2Q.Location = New System.Drawing.Point(340, 130)
        Me.TxtPsi2Q.Name = "TxtPsi2Q"
        Me.TxtPsi2Q.Size = New System.Drawing.Size(45, 20)
        Me.TxtPsi2Q.TabIndex = 21
        '
        'ChkbNeige
        '
        Me.ChkbNeige.AutoSize = True
        Me.ChkbNeige.Location = New System.Drawing.Point(180, 170)
        Me.ChkbNeige.Name = "ChkbNeige"
        Me.ChkbNeige.TabIndex = 22
        Me.ChkbNeige.Text = "Neige"
        Me.ChkbNeige.UseVisualStyleBackColor = True
        '
        'BtnHlpNeige
        '
        Me.BtnHlpNeige.AutoSize = True
        Me.BtnHlpNeige.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpNeige.FlatAppearance.BorderSize = 0
        Me.BtnHlpNeige.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpNeige.Image = My.Resources.Resources.aide
        Me.BtnHlpNeige.Location = New System.Drawing.Point(445, 166)
        Me.BtnHlpNeige.Name = "BtnHlpNeige"
        Me.BtnHlpNeige.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpNeige.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.BtnHlpNeige, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpNeige.UseVisualStyleBackColor = True
        '
        'LblNeigeCar
        '
        Me.LblNeigeCar.AutoSize = True
        Me.LblNeigeCar.Location = New System.Drawing.Point(200, 200)
        Me.LblNeigeCar.Name = "LblNeigeCar"
        Me.LblNeigeCar.TabIndex = 24
        Me.LblNeigeCar.Text = "Charge de neige Sn :"
        '
        'TxtSn
        '
        Me.TxtSn.Location = New System.Drawing.Point(330, 197)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(60, 20)
        Me.TxtSn.TabIndex = 25
        '
        'LblNeigeCarUnite
        '
        Me.LblNeigeCarUnite.AutoSize = True
        Me.LblNeigeCarUnite.Location = New System.Drawing.Point(395, 200)
        Me.LblNeigeCarUnite.Name = "LblNeigeCarUnite"
        Me.LblNeigeCarUnite.TabIndex = 26
        Me.LblNeigeCarUnite.Text = "daN/ml"
        '
        'ChkbAltitude
        '
        Me.ChkbAltitude.AutoSize = True
        Me.ChkbAltitude.Location = New System.Drawing.Point(200, 225)
        Me.ChkbAltitude.Name = "ChkbAltitude"
        Me.ChkbAltitude.TabIndex = 27
        Me.ChkbAltitude.Text = "Altitude d'implantation de la construction > 1000 m"
        Me.ChkbAltitude.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(180, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Vérification de la flèche :"
        '
        'CBFleche
        '
        Me.CBFleche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBFleche.FormattingEnabled = True
        Me.CBFleche.Items.AddRange(New Object() {"Sans objet", "Planchers en général", "Planchers supportant des cloisons ou revêtements fragiles", "Planchers supportant des poteaux", "Cas où la flèche peut nuire à l'aspect du bâtiment"})
        Me.CBFleche.Location = New System.Drawing.Point(180, 290)
        Me.CBFleche.Name = "CBFleche"
        Me.CBFleche.Size = New System.Drawing.Size(330, 21)
        Me.CBFleche.TabIndex = 29
        '
        'BtnHlpFleche
        '
        Me.BtnHlpFleche.AutoSize = True
        Me.BtnHlpFleche.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpFleche.FlatAppearance.BorderSize = 0
        Me.BtnHlpFleche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpFleche.Image = My.Resources.Resources.aide
        Me.BtnHlpFleche.Location = New System.Drawing.Point(515, 288)
        Me.BtnHlpFleche.Name = "BtnHlpFleche"
        Me.BtnHlpFleche.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpFleche.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.BtnHlpFleche, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpFleche.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(580, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Profilé :"
        '
        'CBMod
        '
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE"})
        Me.CBMod.Location = New System.Drawing.Point(680, 20)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(60, 21)
        Me.CBMod.TabIndex = 32
        '
        'CBDim
        '
        Me.CBDim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDim.FormattingEnabled = True
        Me.CBDim.Location = New System.Drawing.Point(750, 20)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(70, 21)
        Me.CBDim.TabIndex = 33
        '
        'CBacier
        '
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBacier.FormattingEnabled = True
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S235", "Nuance d'acier S275"})
        Me.CBacier.Location = New System.Drawing.Point(680, 50)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(207, 21)
        Me.CBacier.TabIndex = 34
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(580, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Appuis :"
        '
        'CBappui
        '
        Me.CBappui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBappui.FormattingEnabled = True
        Me.CBappui.Items.AddRange(New Object() {"Poutre sur 2 appuis", "Poutre sur 3 appuis", "Poutre sur 4 appuis et plus"})
        Me.CBappui.Location = New System.Drawing.Point(680, 90)
        Me.CBappui.Name = "CBappui"
        Me.CBappui.Size = New System.Drawing.Size(208, 21)
        Me.CBappui.TabIndex = 36
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(580, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Portée entre appuis :"
        '
        'TextL
        '
        Me.TextL.Location = New System.Drawing.Point(720, 120)
        Me.TextL.Name = "TextL"
        Me.TextL.Size = New System.Drawing.Size(70, 20)
        Me.TextL.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(795, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "m"
        '
        'GBdevers
        '
        Me.GBdevers.Location = New System.Drawing.Point(580, 160)
        Me.GBdevers.Name = "GBdevers"
        Me.GBdevers.Size = New System.Drawing.Size(400, 140)
        Me.GBdevers.TabIndex = 40
        Me.GBdevers.TabStop = False
        Me.GBdevers.Text = "Maintien latéral vis à vis du déversement"
        Me.GBdevers.Controls.Add(Me.RbtnDevers0)
        Me.GBdevers.Controls.Add(Me.RbtnDevers1)
        Me.GBdevers.Controls.Add(Me.RbtnDevers2)
        Me.GBdevers.Controls.Add(Me.LblDeversNb)
        Me.GBdevers.Controls.Add(Me.TxtDeversNb)
        Me.GBdevers.Controls.Add(Me.BtnHlpDevers)
        '
        'RbtnDevers0
        '
        Me.RbtnDevers0.Location = New System.Drawing.Point(10, 20)
        Me.RbtnDevers0.Name = "RbtnDevers0"
        Me.RbtnDevers0.Size = New System.Drawing.Size(350, 20)
        Me.RbtnDevers0.TabIndex = 41
        Me.RbtnDevers0.TabStop = True
        Me.RbtnDevers0.Text = "Maintien latéral assuré uniquement aux appuis"
        Me.RbtnDevers0.UseVisualStyleBackColor = True
        '
        'RbtnDevers1
        '
        Me.RbtnDevers1.Location = New System.Drawing.Point(10, 45)
        Me.RbtnDevers1.Name = "RbtnDevers1"
        Me.RbtnDevers1.Size = New System.Drawing.Size(350, 20)
        Me.RbtnDevers1.TabIndex = 42
        Me.RbtnDevers1.TabStop = True
        Me.RbtnDevers1.Text = "Maintien latéral continu de l'aile supérieure comprimée"
        Me.RbtnDevers1.UseVisualStyleBackColor = True
        '
        'RbtnDevers2
        '
        Me.RbtnDevers2.Location = New System.Drawing.Point(10, 70)
        Me.RbtnDevers2.Name = "RbtnDevers2"
        Me.RbtnDevers2.Size = New System.Drawing.Size(350, 20)
        Me.RbtnDevers2.TabIndex = 43
        Me.RbtnDevers2.TabStop = True
        Me.RbtnDevers2.Text = "Maintiens latéraux ponctuels régulièrement espacés"
        Me.RbtnDevers2.UseVisualStyleBackColor = True
        '
        'LblDeversNb
        '
        Me.LblDeversNb.AutoSize = True
        Me.LblDeversNb.Location = New System.Drawing.Point(30, 103)
        Me.LblDeversNb.Name = "LblDeversNb"
        Me.LblDeversNb.TabIndex = 44
        Me.LblDeversNb.Text = "Nombre de points de maintien intermédiaires :"
        '
        'TxtDeversNb
        '
        Me.TxtDeversNb.Location = New System.Drawing.Point(280, 100)
        Me.TxtDeversNb.Name = "TxtDeversNb"
        Me.TxtDeversNb.Size = New System.Drawing.Size(50, 20)
        Me.TxtDeversNb.TabIndex = 45
        '
        'BtnHlpDevers
        '
        Me.BtnHlpDevers.AutoSize = True
        Me.BtnHlpDevers.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpDevers.FlatAppearance.BorderSize = 0
        Me.BtnHlpDevers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpDevers.Image = My.Resources.Resources.aide
        Me.BtnHlpDevers.Location = New System.Drawing.Point(370, 14)
        Me.BtnHlpDevers.Name = "BtnHlpDevers"
        Me.BtnHlpDevers.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpDevers.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.BtnHlpDevers, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpDevers.UseVisualStyleBackColor = True
        '
        'GBMcr
        '
        Me.GBMcr.Location = New System.Drawing.Point(580, 310)
        Me.GBMcr.Name = "GBMcr"
        Me.GBMcr.Size = New System.Drawing.Size(400, 110)
        Me.GBMcr.TabIndex = 47
        Me.GBMcr.TabStop = False
        Me.GBMcr.Text = "Moment critique de déversement Mcr"
        Me.GBMcr.Controls.Add(Me.RbtnMcrProg)
        Me.GBMcr.Controls.Add(Me.RbtnMcrLtBeam)
        Me.GBMcr.Controls.Add(Me.LblMcr)
        Me.GBMcr.Controls.Add(Me.TxtMcr)
        Me.GBMcr.Controls.Add(Me.LblMcrUnite)
        '
        'RbtnMcrProg
        '
        Me.RbtnMcrProg.Location = New System.Drawing.Point(10, 20)
        Me.RbtnMcrProg.Name = "RbtnMcrProg"
        Me.RbtnMcrProg.Size = New System.Drawing.Size(380, 20)
        Me.RbtnMcrProg.TabIndex = 48
        Me.RbtnMcrProg.TabStop = True
        Me.RbtnMcrProg.Text = "Prendre pour référence le Moment critique calculé par le programme"
        Me.RbtnMcrProg.UseVisualStyleBackColor = True
        '
        'RbtnMcrLtBeam
        '
        Me.RbtnMcrLtBeam.Location = New System.Drawing.Point(10, 45)
        Me.RbtnMcrLtBeam.Name = "RbtnMcrLtBeam"
        Me.RbtnMcrLtBeam.Size = New System.Drawing.Size(380, 20)
        Me.RbtnMcrLtBeam.TabIndex = 49
        Me.RbtnMcrLtBeam.TabStop = True
        Me.RbtnMcrLtBeam.Text = "Moment critique donné par l'utilisateur (logiciel tiers)"
        Me.RbtnMcrLtBeam.UseVisualStyleBackColor = True
        '
        'LblMcr
        '
        Me.LblMcr.AutoSize = True
        Me.LblMcr.Location = New System.Drawing.Point(30, 78)
        Me.LblMcr.Name = "LblMcr"
        Me.LblMcr.TabIndex = 50
        Me.LblMcr.Text = "Mcr :"
        '
        'TxtMcr
        '
        Me.TxtMcr.Location = New System.Drawing.Point(80, 75)
        Me.TxtMcr.Name = "TxtMcr"
        Me.TxtMcr.Size = New System.Drawing.Size(70, 20)
        Me.TxtMcr.TabIndex = 51
        '
        'LblMcrUnite
        '
        Me.LblMcrUnite.AutoSize = True
        Me.LblMcrUnite.Location = New System.Drawing.Point(155, 78)
        Me.LblMcrUnite.Name = "LblMcrUnite"
        Me.LblMcrUnite.TabIndex = 52
        Me.LblMcrUnite.Text = "kN.m"
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmPoutre
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnQuitter
        Me.ClientSize = New System.Drawing.Size(1000, 440)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnZero)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtNomPoutre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextG)
        Me.Controls.Add(Me.LblGUnite)
        Me.Controls.Add(Me.BtnHlpG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtQ)
        Me.Controls.Add(Me.LblQUnite)
        Me.Controls.Add(Me.BtnHlpQ)
        Me.Controls.Add(Me.lblPsi0Q)
        Me.Controls.Add(Me.TxtPsi0Q)
        Me.Controls.Add(Me.LblPsi2Q)
        Me.Controls.Add(Me.TxtPsi2Q)
        Me.Controls.Add(Me.ChkbNeige)
        Me.Controls.Add(Me.BtnHlpNeige)
        Me.Controls.Add(Me.LblNeigeCar)
        Me.Controls.Add(Me.TxtSn)
        Me.Controls.Add(Me.LblNeigeCarUnite)
        Me.Controls.Add(Me.ChkbAltitude)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CBFleche)
        Me.Controls.Add(Me.BtnHlpFleche)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CBMod)
        Me.Controls.Add(Me.CBDim)
        Me.Controls.Add(Me.CBacier)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CBappui)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextL)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GBdevers)
        Me.Controls.Add(Me.GBMcr)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPoutre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul de poutres continues identiques"
        Me.GBdevers.ResumeLayout(False)
        Me.GBdevers.PerformLayout()
        Me.GBMcr.ResumeLayout(False)
        Me.GBMcr.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnFichier As System.Windows.Forms.Button
    Friend WithEvents BtnSauvegarde As System.Windows.Forms.Button
    Friend WithEvents BtnZero As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents BtnAide As System.Windows.Forms.Button
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtNomPoutre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextG As System.Windows.Forms.TextBox
    Friend WithEvents LblGUnite As System.Windows.Forms.Label
    Friend WithEvents BtnHlpG As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtQ As System.Windows.Forms.TextBox
    Friend WithEvents LblQUnite As System.Windows.Forms.Label
    Friend WithEvents BtnHlpQ As System.Windows.Forms.Button
    Friend WithEvents lblPsi0Q As System.Windows.Forms.Label
    Friend WithEvents TxtPsi0Q As System.Windows.Forms.TextBox
    Friend WithEvents LblPsi2Q As System.Windows.Forms.Label
    Friend WithEvents TxtPsi2Q As System.Windows.Forms.TextBox
    Friend WithEvents ChkbNeige As System.Windows.Forms.CheckBox
    Friend WithEvents BtnHlpNeige As System.Windows.Forms.Button
    Friend WithEvents LblNeigeCar As System.Windows.Forms.Label
    Friend WithEvents TxtSn As System.Windows.Forms.TextBox
    Friend WithEvents LblNeigeCarUnite As System.Windows.Forms.Label
    Friend WithEvents ChkbAltitude As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBFleche As System.Windows.Forms.ComboBox
    Friend WithEvents BtnHlpFleche As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CBMod As System.Windows.Forms.ComboBox
    Friend WithEvents CBDim As System.Windows.Forms.ComboBox
    Friend WithEvents CBacier As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CBappui As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GBdevers As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnDevers0 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnDevers1 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnDevers2 As System.Windows.Forms.RadioButton
    Friend WithEvents LblDeversNb As System.Windows.Forms.Label
    Friend WithEvents TxtDeversNb As System.Windows.Forms.TextBox
    Friend WithEvents BtnHlpDevers As System.Windows.Forms.Button
    Friend WithEvents GBMcr As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnMcrProg As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMcrLtBeam As System.Windows.Forms.RadioButton
    Friend WithEvents LblMcr As System.Windows.Forms.Label
    Friend WithEvents TxtMcr As System.Windows.Forms.TextBox
    Friend WithEvents LblMcrUnite As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
End Class
