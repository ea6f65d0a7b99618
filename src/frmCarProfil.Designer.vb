<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCarProfil
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GbProfil = New System.Windows.Forms.GroupBox()
        Me.RbtnLamine = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.RbtnPRS = New System.Windows.Forms.RadioButton()
        Me.LblPRS1 = New System.Windows.Forms.Label()
        Me.Txth = New System.Windows.Forms.TextBox()
        Me.LblPRSmm1 = New System.Windows.Forms.Label()
        Me.LblPRS2 = New System.Windows.Forms.Label()
        Me.Txtb = New System.Windows.Forms.TextBox()
        Me.LblPRSmm2 = New System.Windows.Forms.Label()
        Me.LblPRS3 = New System.Windows.Forms.Label()
        Me.Txttw = New System.Windows.Forms.TextBox()
        Me.LblPRSmm3 = New System.Windows.Forms.Label()
        Me.LblPRS4 = New System.Windows.Forms.Label()
        Me.Txttf = New System.Windows.Forms.TextBox()
        Me.LblPRSmm4 = New System.Windows.Forms.Label()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnEffacer = New System.Windows.Forms.Button()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.GbResultats = New System.Windows.Forms.GroupBox()
        Me.LblNomh = New System.Windows.Forms.Label()
        Me.lblh = New System.Windows.Forms.Label()
        Me.LblUniteh = New System.Windows.Forms.Label()
        Me.LblNomb = New System.Windows.Forms.Label()
        Me.lblb = New System.Windows.Forms.Label()
        Me.LblUniteb = New System.Windows.Forms.Label()
        Me.LblNomtw = New System.Windows.Forms.Label()
        Me.lbltw = New System.Windows.Forms.Label()
        Me.LblUnitetw = New System.Windows.Forms.Label()
        Me.LblNomtf = New System.Windows.Forms.Label()
        Me.lbltf = New System.Windows.Forms.Label()
        Me.LblUnitetf = New System.Windows.Forms.Label()
        Me.LblNomr = New System.Windows.Forms.Label()
        Me.lblr = New System.Windows.Forms.Label()
        Me.LblUniter = New System.Windows.Forms.Label()
        Me.LblNomA = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.LblUniteA = New System.Windows.Forms.Label()
        Me.LblNomAvz = New System.Windows.Forms.Label()
        Me.lblAvz = New System.Windows.Forms.Label()
        Me.LblUniteAvz = New System.Windows.Forms.Label()
        Me.LblNomG = New System.Windows.Forms.Label()
        Me.lblG = New System.Windows.Forms.Label()
        Me.LblUniteG = New System.Windows.Forms.Label()
        Me.LblNomIy = New System.Windows.Forms.Label()
        Me.lblIy = New System.Windows.Forms.Label()
        Me.LblUniteIy = New System.Windows.Forms.Label()
        Me.LblNomWely = New System.Windows.Forms.Label()
        Me.lblWely = New System.Windows.Forms.Label()
        Me.LblUniteWely = New System.Windows.Forms.Label()
        Me.LblNomWply = New System.Windows.Forms.Label()
        Me.lblWply = New System.Windows.Forms.Label()
        Me.LblUniteWply = New System.Windows.Forms.Label()
        Me.LblNomi_y = New System.Windows.Forms.Label()
        Me.lbli_y = New System.Windows.Forms.Label()
        Me.LblUnitei_y = New System.Windows.Forms.Label()
        Me.LblNomIz = New System.Windows.Forms.Label()
        Me.lblIz = New System.Windows.Forms.Label()
        Me.LblUniteIz = New System.Windows.Forms.Label()
        Me.LblNomWelz = New System.Windows.Forms.Label()
        Me.lblWelz = New System.Windows.Forms.Label()
        Me.LblUniteWelz = New System.Windows.Forms.Label()
        Me.LblNomWplz = New System.Windows.Forms.Label()
        Me.lblWplz = New System.Windows.Forms.Label()
        Me.LblUniteWplz = New System.Windows.Forms.Label()
        Me.LblNomi_z = New System.Windows.Forms.Label()
        Me.lbli_z = New System.Windows.Forms.Label()
        Me.LblUnitei_z = New System.Windows.Forms.Label()
        Me.LblNomIt = New System.Windows.Forms.Label()
        Me.lblIt = New System.Windows.Forms.Label()
        Me.LblUniteIt = New System.Windows.Forms.Label()
        Me.LblNomIw = New System.Windows.Forms.Label()
        Me.lblIw = New System.Windows.Forms.Label()
        Me.LblUniteIw = New System.Windows.Forms.Label()
        Me.LblNomCarac1 = New System.Windows.Forms.Label()
        Me.lblCarac1 = New System.Windows.Forms.Label()
        Me.LblUniteCarac1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GbProfil.SuspendLayout()
        Me.GbResultats.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GbProfil
        '
        Me.GbProfil.Location = New System.Drawing.Point(12, 12)
        Me.GbProfil.Name = "GbProfil"
        Me.GbProfil.Size = New System.Drawing.Size(270, 250)
        Me.GbProfil.TabIndex = 0
        Me.GbProfil.Text = "Profilé"
        Me.GbProfil.TabStop = False
        Me.GbProfil.Controls.Add(Me.RbtnLamine)
        Me.GbProfil.Controls.Add(Me.Label1)
        Me.GbProfil.Controls.Add(Me.CBMod)
        Me.GbProfil.Controls.Add(Me.Label2)
        Me.GbProfil.Controls.Add(Me.CBDim)
        Me.GbProfil.Controls.Add(Me.RbtnPRS)
        Me.GbProfil.Controls.Add(Me.LblPRS1)
        Me.GbProfil.Controls.Add(Me.Txth)
        Me.GbProfil.Controls.Add(Me.LblPRSmm1)
        Me.GbProfil.Controls.Add(Me.LblPRS2)
        Me.GbProfil.Controls.Add(Me.Txtb)
        Me.GbProfil.Controls.Add(Me.LblPRSmm2)
        Me.GbProfil.Controls.Add(Me.LblPRS3)
        Me.GbProfil.Controls.Add(Me.Txttw)
        Me.GbProfil.Controls.Add(Me.LblPRSmm3)
        Me.GbProfil.Controls.Add(Me.LblPRS4)
        Me.GbProfil.Controls.Add(Me.Txttf)
        Me.GbProfil.Controls.Add(Me.LblPRSmm4)
        '
        'RbtnLamine
        '
        Me.RbtnLamine.Location = New System.Drawing.Point(10, 20)
        Me.RbtnLamine.Name = "RbtnLamine"
        Me.RbtnLamine.TabIndex = 1
        Me.RbtnLamine.AutoSize = True
        Me.RbtnLamine.Text = "Profilé laminé"
        Me.RbtnLamine.UseVisualStyleBackColor = True
        Me.RbtnLamine.Checked = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(28, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Série :"
        '
        'CBMod
        '
        Me.CBMod.Location = New System.Drawing.Point(90, 45)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(170, 21)
        Me.CBMod.TabIndex = 3
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB", "Cornière à ailes égales"})
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(28, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Taille :"
        '
        'CBDim
        '
        Me.CBDim.Location = New System.Drawing.Point(90, 73)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(110, 21)
        Me.CBDim.TabIndex = 5
        Me.CBDim.FormattingEnabled = True
        '
        'RbtnPRS
        '
        Me.RbtnPRS.Location = New System.Drawing.Point(10, 106)
        Me.RbtnPRS.Name = "RbtnPRS"
        Me.RbtnPRS.TabIndex = 6
        Me.RbtnPRS.AutoSize = True
        Me.RbtnPRS.Text = "PRS en I (profilé reconstitué soudé)"
        Me.RbtnPRS.UseVisualStyleBackColor = True
        '
        'LblPRS1
        '
        Me.LblPRS1.Location = New System.Drawing.Point(28, 137)
        Me.LblPRS1.Name = "LblPRS1"
        Me.LblPRS1.TabIndex = 7
        Me.LblPRS1.AutoSize = True
        Me.LblPRS1.Text = "Hauteur h :"
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(110, 134)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(80, 20)
        Me.Txth.TabIndex = 8
        '
        'LblPRSmm1
        '
        Me.LblPRSmm1.Location = New System.Drawing.Point(196, 137)
        Me.LblPRSmm1.Name = "LblPRSmm1"
        Me.LblPRSmm1.TabIndex = 9
        Me.LblPRSmm1.AutoSize = True
        Me.LblPRSmm1.Text = "(mm)"
        '
        'LblPRS2
        '
        Me.LblPRS2.Location = New System.Drawing.Point(28, 164)
        Me.LblPRS2.Name = "LblPRS2"
        Me.LblPRS2.TabIndex = 10
        Me.LblPRS2.AutoSize = True
        Me.LblPRS2.Text = "Largeur b :"
        '
        'Txtb
        '
        Me.Txtb.Location = New System.Drawing.Point(110, 161)
        Me.Txtb.Name = "Txtb"
        Me.Txtb.Size = New System.Drawing.Size(80, 20)
        Me.Txtb.TabIndex = 11
        '
        'LblPRSmm2
        '
        Me.LblPRSmm2.Location = New System.Drawing.Point(196, 164)
        Me.LblPRSmm2.Name = "LblPRSmm2"
        Me.LblPRSmm2.TabIndex = 12
        Me.LblPRSmm2.AutoSize = True
        Me.LblPRSmm2.Text = "(mm)"
        '
        'LblPRS3
        '
        Me.LblPRS3.Location = New System.Drawing.Point(28, 191)
        Me.LblPRS3.Name = "LblPRS3"
        Me.LblPRS3.TabIndex = 13
        Me.LblPRS3.AutoSize = True
        Me.LblPRS3.Text = "Ame tw :"
        '
        'Txttw
        '
        Me.Txttw.Location = New System.Drawing.Point(110, 188)
        Me.Txttw.Name = "Txttw"
        Me.Txttw.Size = New System.Drawing.Size(80, 20)
        Me.Txttw.TabIndex = 14
        '
        'LblPRSmm3
        '
        Me.LblPRSmm3.Location = New System.Drawing.Point(196, 191)
        Me.LblPRSmm3.Name = "LblPRSmm3"
        Me.LblPRSmm3.TabIndex = 15
        Me.LblPRSmm3.AutoSize = True
        Me.LblPRSmm3.Text = "(mm)"
        '
        'LblPRS4
        '
        Me.LblPRS4.Location = New System.Drawing.Point(28, 218)
        Me.LblPRS4.Name = "LblPRS4"
        Me.LblPRS4.TabIndex = 16
        Me.LblPRS4.AutoSize = True
        Me.LblPRS4.Text = "Semelles tf :"
        '
        'Txttf
        '
        Me.Txttf.Location = New System.Drawing.Point(110, 215)
        Me.Txttf.Name = "Txttf"
        Me.Txttf.Size = New System.Drawing.Size(80, 20)
        Me.Txttf.TabIndex = 17
        '
        'LblPRSmm4
        '
        Me.LblPRSmm4.Location = New System.Drawing.Point(196, 218)
        Me.LblPRSmm4.Name = "LblPRSmm4"
        Me.LblPRSmm4.TabIndex = 18
        Me.LblPRSmm4.AutoSize = True
        Me.LblPRSmm4.Text = "(mm)"
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Location = New System.Drawing.Point(12, 275)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(75, 23)
        Me.BtnCalcul.TabIndex = 19
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Calcule les caractéristiques du profilé")
        '
        'BtnEffacer
        '
        Me.BtnEffacer.Location = New System.Drawing.Point(110, 275)
        Me.BtnEffacer.Name = "BtnEffacer"
        Me.BtnEffacer.Size = New System.Drawing.Size(75, 23)
        Me.BtnEffacer.TabIndex = 20
        Me.BtnEffacer.Text = "Effacer"
        Me.BtnEffacer.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnEffacer, "Efface les données et les résultats")
        '
        'BtnQuitter
        '
        Me.BtnQuitter.Location = New System.Drawing.Point(207, 275)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(75, 23)
        Me.BtnQuitter.TabIndex = 21
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnQuitter, "Ferme la fenêtre")
        '
        'GbResultats
        '
        Me.GbResultats.Location = New System.Drawing.Point(295, 12)
        Me.GbResultats.Name = "GbResultats"
        Me.GbResultats.Size = New System.Drawing.Size(260, 486)
        Me.GbResultats.TabIndex = 22
        Me.GbResultats.Text = "Caractéristiques"
        Me.GbResultats.TabStop = False
        Me.GbResultats.Controls.Add(Me.LblNomh)
        Me.GbResultats.Controls.Add(Me.lblh)
        Me.GbResultats.Controls.Add(Me.LblUniteh)
        Me.GbResultats.Controls.Add(Me.LblNomb)
        Me.GbResultats.Controls.Add(Me.lblb)
        Me.GbResultats.Controls.Add(Me.LblUniteb)
        Me.GbResultats.Controls.Add(Me.LblNomtw)
        Me.GbResultats.Controls.Add(Me.lbltw)
        Me.GbResultats.Controls.Add(Me.LblUnitetw)
        Me.GbResultats.Controls.Add(Me.LblNomtf)
        Me.GbResultats.Controls.Add(Me.lbltf)
        Me.GbResultats.Controls.Add(Me.LblUnitetf)
        Me.GbResultats.Controls.Add(Me.LblNomr)
        Me.GbResultats.Controls.Add(Me.lblr)
        Me.GbResultats.Controls.Add(Me.LblUniter)
        Me.GbResultats.Controls.Add(Me.LblNomA)
        Me.GbResultats.Controls.Add(Me.lblA)
        Me.GbResultats.Controls.Add(Me.LblUniteA)
        Me.GbResultats.Controls.Add(Me.LblNomAvz)
        Me.GbResultats.Controls.Add(Me.lblAvz)
        Me.GbResultats.Controls.Add(Me.LblUniteAvz)
        Me.GbResultats.Controls.Add(Me.LblNomG)
        Me.GbResultats.Controls.Add(Me.lblG)
        Me.GbResultats.Controls.Add(Me.LblUniteG)
        Me.GbResultats.Controls.Add(Me.LblNomIy)
        Me.GbResultats.Controls.Add(Me.lblIy)
        Me.GbResultats.Controls.Add(Me.LblUniteIy)
        Me.GbResultats.Controls.Add(Me.LblNomWely)
        Me.GbResultats.Controls.Add(Me.lblWely)
        Me.GbResultats.Controls.Add(Me.LblUniteWely)
        Me.GbResultats.Controls.Add(Me.LblNomWply)
        Me.GbResultats.Controls.Add(Me.lblWply)
        Me.GbResultats.Controls.Add(Me.LblUniteWply)
        Me.GbResultats.Controls.Add(Me.LblNomi_y)
        Me.GbResultats.Controls.Add(Me.lbli_y)
        Me.GbResultats.Controls.Add(Me.LblUnitei_y)
        Me.GbResultats.Controls.Add(Me.LblNomIz)
        Me.GbResultats.Controls.Add(Me.lblIz)
        Me.GbResultats.Controls.Add(Me.LblUniteIz)
        Me.GbResultats.Controls.Add(Me.LblNomWelz)
        Me.GbResultats.Controls.Add(Me.lblWelz)
        Me.GbResultats.Controls.Add(Me.LblUniteWelz)
        Me.GbResultats.Controls.Add(Me.LblNomWplz)
        Me.GbResultats.Controls.Add(Me.lblWplz)
        Me.GbResultats.Controls.Add(Me.LblUniteWplz)
        Me.GbResultats.Controls.Add(Me.LblNomi_z)
        Me.GbResultats.Controls.Add(Me.lbli_z)
        Me.GbResultats.Controls.Add(Me.LblUnitei_z)
        Me.GbResultats.Controls.Add(Me.LblNomIt)
        Me.GbResultats.Controls.Add(Me.lblIt)
        Me.GbResultats.Controls.Add(Me.LblUniteIt)
        Me.GbResultats.Controls.Add(Me.LblNomIw)
        Me.GbResultats.Controls.Add(Me.lblIw)
        Me.GbResultats.Controls.Add(Me.LblUniteIw)
        Me.GbResultats.Controls.Add(Me.LblNomCarac1)
        Me.GbResultats.Controls.Add(Me.lblCarac1)
        Me.GbResultats.Controls.Add(Me.LblUniteCarac1)
        '
        'LblNomh
        '
        Me.LblNomh.Location = New System.Drawing.Point(12, 25)
        Me.LblNomh.Name = "LblNomh"
        Me.LblNomh.TabIndex = 23
        Me.LblNomh.AutoSize = True
        Me.LblNomh.Text = "h :"
        '
        'lblh
        '
        Me.lblh.Location = New System.Drawing.Point(100, 22)
        Me.lblh.Name = "lblh"
        Me.lblh.Size = New System.Drawing.Size(90, 20)
        Me.lblh.TabIndex = 24
        Me.lblh.BackColor = System.Drawing.Color.White
        Me.lblh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblh.Text = ""
        '
        'LblUniteh
        '
        Me.LblUniteh.Location = New System.Drawing.Point(196, 25)
        Me.LblUniteh.Name = "LblUniteh"
        Me.LblUniteh.TabIndex = 25
        Me.LblUniteh.AutoSize = True
        Me.LblUniteh.Text = "mm"
        '
        'LblNomb
        '
        Me.LblNomb.Location = New System.Drawing.Point(12, 49)
        Me.LblNomb.Name = "LblNomb"
        Me.LblNomb.TabIndex = 26
        Me.LblNomb.AutoSize = True
        Me.LblNomb.Text = "b :"
        '
        'lblb
        '
        Me.lblb.Location = New System.Drawing.Point(100, 46)
        Me.lblb.Name = "lblb"
        Me.lblb.Size = New System.Drawing.Size(90, 20)
        Me.lblb.TabIndex = 27
        Me.lblb.BackColor = System.Drawing.Color.White
        Me.lblb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblb.Text = ""
        '
        'LblUniteb
        '
        Me.LblUniteb.Location = New System.Drawing.Point(196, 49)
        Me.LblUniteb.Name = "LblUniteb"
        Me.LblUniteb.TabIndex = 28
        Me.LblUniteb.AutoSize = True
        Me.LblUniteb.Text = "mm"
        '
        'LblNomtw
        '
        Me.LblNomtw.Location = New System.Drawing.Point(12, 73)
        Me.LblNomtw.Name = "LblNomtw"
        Me.LblNomtw.TabIndex = 29
        Me.LblNomtw.AutoSize = True
        Me.LblNomtw.Text = "tw :"
        '
        'lbltw
        '
        Me.lbltw.Location = New System.Drawing.Point(100, 70)
        Me.lbltw.Name = "lbltw"
        Me.lbltw.Size = New System.Drawing.Size(90, 20)
        Me.lbltw.TabIndex = 30
        Me.lbltw.BackColor = System.Drawing.Color.White
        Me.lbltw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltw.Text = ""
        '
        'LblUnitetw
        '
        Me.LblUnitetw.Location = New System.Drawing.Point(196, 73)
        Me.LblUnitetw.Name = "LblUnitetw"
        Me.LblUnitetw.TabIndex = 31
        Me.LblUnitetw.AutoSize = True
        Me.LblUnitetw.Text = "mm"
        '
        'LblNomtf
        '
        Me.LblNomtf.Location = New System.Drawing.Point(12, 97)
        Me.LblNomtf.Name = "LblNomtf"
        Me.LblNomtf.TabIndex = 32
        Me.LblNomtf.AutoSize = True
        Me.LblNomtf.Text = "tf :"
        '
        'lbltf
        '
        Me.lbltf.Location = New System.Drawing.Point(100, 94)
        Me.lbltf.Name = "lbltf"
        Me.lbltf.Size = New System.Drawing.Size(90, 20)
        Me.lbltf.TabIndex = 33
        Me.lbltf.BackColor = System.Drawing.Color.White
        Me.lbltf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltf.Text = ""
        '
        'LblUnitetf
        '
        Me.LblUnitetf.Location = New System.Drawing.Point(196, 97)
        Me.LblUnitetf.Name = "LblUnitetf"
        Me.LblUnitetf.TabIndex = 34
        Me.LblUnitetf.AutoSize = True
        Me.LblUnitetf.Text = "mm"
        '
        'LblNomr
        '
        Me.LblNomr.Location = New System.Drawing.Point(12, 121)
        Me.LblNomr.Name = "LblNomr"
        Me.LblNomr.TabIndex = 35
        Me.LblNomr.AutoSize = True
        Me.LblNomr.Text = "r :"
        '
        'lblr
        '
        Me.lblr.Location = New System.Drawing.Point(100, 118)
        Me.lblr.Name = "lblr"
        Me.lblr.Size = New System.Drawing.Size(90, 20)
        Me.lblr.TabIndex = 36
        Me.lblr.BackColor = System.Drawing.Color.White
        Me.lblr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblr.Text = ""
        '
        'LblUniter
        '
        Me.LblUniter.Location = New System.Drawing.Point(196, 121)
        Me.LblUniter.Name = "LblUniter"
        Me.LblUniter.TabIndex = 37
        Me.LblUniter.AutoSize = True
        Me.LblUniter.Text = "mm"
        '
        'LblNomA
        '
        Me.LblNomA.Location = New System.Drawing.Point(12, 145)
        Me.LblNomA.Name = "LblNomA"
        Me.LblNomA.TabIndex = 38
        Me.LblNomA.AutoSize = True
        Me.LblNomA.Text = "A :"
        '
        'lblA
        '
        Me.lblA.Location = New System.Drawing.Point(100, 142)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(90, 20)
        Me.lblA.TabIndex = 39
        Me.lblA.BackColor = System.Drawing.Color.White
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblA.Text = ""
        '
        'LblUniteA
        '
        Me.LblUniteA.Location = New System.Drawing.Point(196, 145)
        Me.LblUniteA.Name = "LblUniteA"
        Me.LblUniteA.TabIndex = 40
        Me.LblUniteA.AutoSize = True
        Me.LblUniteA.Text = "cm²"
        '
        'LblNomAvz
        '
        Me.LblNomAvz.Location = New System.Drawing.Point(12, 169)
        Me.LblNomAvz.Name = "LblNomAvz"
        Me.LblNomAvz.TabIndex = 41
        Me.LblNomAvz.AutoSize = True
        Me.LblNomAvz.Text = "Avz :"
        '
        'lblAvz
        '
        Me.lblAvz.Location = New System.Drawing.Point(100, 166)
        Me.lblAvz.Name = "lblAvz"
        Me.lblAvz.Size = New System.Drawing.Size(90, 20)
        Me.lblAvz.TabIndex = 42
        Me.lblAvz.BackColor = System.Drawing.Color.White
        Me.lblAvz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAvz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAvz.Text = ""
        '
        'LblUniteAvz
        '
        Me.LblUniteAvz.Location = New System.Drawing.Point(196, 169)
        Me.LblUniteAvz.Name = "LblUniteAvz"
        Me.LblUniteAvz.TabIndex = 43
        Me.LblUniteAvz.AutoSize = True
        Me.LblUniteAvz.Text = "cm²"
        '
        'LblNomG
        '
        Me.LblNomG.Location = New System.Drawing.Point(12, 193)
        Me.LblNomG.Name = "LblNomG"
        Me.LblNomG.TabIndex = 44
        Me.LblNomG.AutoSize = True
        Me.LblNomG.Text = "G :"
        '
        'lblG
        '
        Me.lblG.Location = New System.Drawing.Point(100, 190)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(90, 20)
        Me.lblG.TabIndex = 45
        Me.lblG.BackColor = System.Drawing.Color.White
        Me.lblG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblG.Text = ""
        '
        'LblUniteG
        '
        Me.LblUniteG.Location = New System.Drawing.Point(196, 193)
        Me.LblUniteG.Name = "LblUniteG"
        Me.LblUniteG.TabIndex = 46
        Me.LblUniteG.AutoSize = True
        Me.LblUniteG.Text = "kg/m"
        '
        'LblNomIy
        '
        Me.LblNomIy.Location = New System.Drawing.Point(12, 217)
        Me.LblNomIy.Name = "LblNomIy"
        Me.LblNomIy.TabIndex = 47
        Me.LblNomIy.AutoSize = True
        Me.LblNomIy.Text = "Iy :"
        '
        'lblIy
        '
        Me.lblIy.Location = New System.Drawing.Point(100, 214)
        Me.lblIy.Name = "lblIy"
        Me.lblIy.Size = New System.Drawing.Size(90, 20)
        Me.lblIy.TabIndex = 48
        Me.lblIy.BackColor = System.Drawing.Color.White
        Me.lblIy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIy.Text = ""
        '
        'LblUniteIy
        '
        Me.LblUniteIy.Location = New System.Drawing.Point(196, 217)
        Me.LblUniteIy.Name = "LblUniteIy"
        Me.LblUniteIy.TabIndex = 49
        Me.LblUniteIy.AutoSize = True
        Me.LblUniteIy.Text = "cm⁴"
        '
        'LblNomWely
        '
        Me.LblNomWely.Location = New System.Drawing.Point(12, 241)
        Me.LblNomWely.Name = "LblNomWely"
        Me.LblNomWely.TabIndex = 50
        Me.LblNomWely.AutoSize = True
        Me.LblNomWely.Text = "Wel,y :"
        '
        'lblWely
        '
        Me.lblWely.Location = New System.Drawing.Point(100, 238)
        Me.lblWely.Name = "lblWely"
        Me.lblWely.Size = New System.Drawing.Size(90, 20)
        Me.lblWely.TabIndex = 51
        Me.lblWely.BackColor = System.Drawing.Color.White
        Me.lblWely.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWely.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWely.Text = ""
        '
        'LblUniteWely
        '
        Me.LblUniteWely.Location = New System.Drawing.Point(196, 241)
        Me.LblUniteWely.Name = "LblUniteWely"
        Me.LblUniteWely.TabIndex = 52
        Me.LblUniteWely.AutoSize = True
        Me.LblUniteWely.Text = "cm³"
        '
        'LblNomWply
        '
        Me.LblNomWply.Location = New System.Drawing.Point(12, 265)
        Me.LblNomWply.Name = "LblNomWply"
        Me.LblNomWply.TabIndex = 53
        Me.LblNomWply.AutoSize = True
        Me.LblNomWply.Text = "Wpl,y :"
        '
        'lblWply
        '
        Me.lblWply.Location = New System.Drawing.Point(100, 262)
        Me.lblWply.Name = "lblWply"
        Me.lblWply.Size = New System.Drawing.Size(90, 20)
        Me.lblWply.TabIndex = 54
        Me.lblWply.BackColor = System.Drawing.Color.White
        Me.lblWply.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWply.Text = ""
        '
        'LblUniteWply
        '
        Me.LblUniteWply.Location = New System.Drawing.Point(196, 265)
        Me.LblUniteWply.Name = "LblUniteWply"
        Me.LblUniteWply.TabIndex = 55
        Me.LblUniteWply.AutoSize = True
        Me.LblUniteWply.Text = "cm³"
        '
        'LblNomi_y
        '
        Me.LblNomi_y.Location = New System.Drawing.Point(12, 289)
        Me.LblNomi_y.Name = "LblNomi_y"
        Me.LblNomi_y.TabIndex = 56
        Me.LblNomi_y.AutoSize = True
        Me.LblNomi_y.Text = "iy :"
        '
        'lbli_y
        '
        Me.lbli_y.Location = New System.Drawing.Point(100, 286)
        Me.lbli_y.Name = "lbli_y"
        Me.lbli_y.Size = New System.Drawing.Size(90, 20)
        Me.lbli_y.TabIndex = 57
        Me.lbli_y.BackColor = System.Drawing.Color.White
        Me.lbli_y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbli_y.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbli_y.Text = ""
        '
        'LblUnitei_y
        '
        Me.LblUnitei_y.Location = New System.Drawing.Point(196, 289)
        Me.LblUnitei_y.Name = "LblUnitei_y"
        Me.LblUnitei_y.TabIndex = 58
        Me.LblUnitei_y.AutoSize = True
        Me.LblUnitei_y.Text = "cm"
        '
        'LblNomIz
        '
        Me.LblNomIz.Location = New System.Drawing.Point(12, 313)
        Me.LblNomIz.Name = "LblNomIz"
        Me.LblNomIz.TabIndex = 59
        Me.LblNomIz.AutoSize = True
        Me.LblNomIz.Text = "Iz :"
        '
        'lblIz
        '
        Me.lblIz.Location = New System.Drawing.Point(100, 310)
        Me.lblIz.Name = "lblIz"
        Me.lblIz.Size = New System.Drawing.Size(90, 20)
        Me.lblIz.TabIndex = 60
        Me.lblIz.BackColor = System.Drawing.Color.White
        Me.lblIz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIz.Text = ""
        '
        'LblUniteIz
        '
        Me.LblUniteIz.Location = New System.Drawing.Point(196, 313)
        Me.LblUniteIz.Name = "LblUniteIz"
        Me.LblUniteIz.TabIndex = 61
        Me.LblUniteIz.AutoSize = True
        Me.LblUniteIz.Text = "cm⁴"
        '
        'LblNomWelz
        '
        Me.LblNomWelz.Location = New System.Drawing.Point(12, 337)
        Me.LblNomWelz.Name = "LblNomWelz"
        Me.LblNomWelz.TabIndex = 62
        Me.LblNomWelz.AutoSize = True
        Me.LblNomWelz.Text = "Wel,z :"
        '
        'lblWelz
        '
        Me.lblWelz.Location = New System.Drawing.Point(100, 334)
        Me.lblWelz.Name = "lblWelz"
        Me.lblWelz.Size = New System.Drawing.Size(90, 20)
        Me.lblWelz.TabIndex = 63
        Me.lblWelz.BackColor = System.Drawing.Color.White
        Me.lblWelz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWelz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWelz.Text = ""
        '
        'LblUniteWelz
        '
        Me.LblUniteWelz.Location = New System.Drawing.Point(196, 337)
        Me.LblUniteWelz.Name = "LblUniteWelz"
        Me.LblUniteWelz.TabIndex = 64
        Me.LblUniteWelz.AutoSize = True
        Me.LblUniteWelz.Text = "cm³"
        '
        'LblNomWplz
        '
        Me.LblNomWplz.Location = New System.Drawing.Point(12, 361)
        Me.LblNomWplz.Name = "LblNomWplz"
        Me.LblNomWplz.TabIndex = 65
        Me.LblNomWplz.AutoSize = True
        Me.LblNomWplz.Text = "Wpl,z :"
        '
        'lblWplz
        '
        Me.lblWplz.Location = New System.Drawing.Point(100, 358)
        Me.lblWplz.Name = "lblWplz"
        Me.lblWplz.Size = New System.Drawing.Size(90, 20)
        Me.lblWplz.TabIndex = 66
        Me.lblWplz.BackColor = System.Drawing.Color.White
        Me.lblWplz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWplz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWplz.Text = ""
        '
        'LblUniteWplz
        '
        Me.LblUniteWplz.Location = New System.Drawing.Point(196, 361)
        Me.LblUniteWplz.Name = "LblUniteWplz"
        Me.LblUniteWplz.TabIndex = 67
        Me.LblUniteWplz.AutoSize = True
        Me.LblUniteWplz.Text = "cm³"
        '
        'LblNomi_z
        '
        Me.LblNomi_z.Location = New System.Drawing.Point(12, 385)
        Me.LblNomi_z.Name = "LblNomi_z"
        Me.LblNomi_z.TabIndex = 68
        Me.LblNomi_z.AutoSize = True
        Me.LblNomi_z.Text = "iz :"
        '
        'lbli_z
        '
        Me.lbli_z.Location = New System.Drawing.Point(100, 382)
        Me.lbli_z.Name = "lbli_z"
        Me.lbli_z.Size = New System.Drawing.Size(90, 20)
        Me.lbli_z.TabIndex = 69
        Me.lbli_z.BackColor = System.Drawing.Color.White
        Me.lbli_z.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbli_z.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbli_z.Text = ""
        '
        'LblUnitei_z
        '
        Me.LblUnitei_z.Location = New System.Drawing.Point(196, 385)
        Me.LblUnitei_z.Name = "LblUnitei_z"
        Me.LblUnitei_z.TabIndex = 70
        Me.LblUnitei_z.AutoSize = True
        Me.LblUnitei_z.Text = "cm"
        '
        'LblNomIt
        '
        Me.LblNomIt.Location = New System.Drawing.Point(12, 409)
        Me.LblNomIt.Name = "LblNomIt"
        Me.LblNomIt.TabIndex = 71
        Me.LblNomIt.AutoSize = True
        Me.LblNomIt.Text = "It :"
        '
        'lblIt
        '
        Me.lblIt.Location = New System.Drawing.Point(100, 406)
        Me.lblIt.Name = "lblIt"
        Me.lblIt.Size = New System.Drawing.Size(90, 20)
        Me.lblIt.TabIndex = 72
        Me.lblIt.BackColor = System.Drawing.Color.White
        Me.lblIt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIt.Text = ""
        '
        'LblUniteIt
        '
        Me.LblUniteIt.Location = New System.Drawing.Point(196, 409)
        Me.LblUniteIt.Name = "LblUniteIt"
        Me.LblUniteIt.TabIndex = 73
        Me.LblUniteIt.AutoSize = True
        Me.LblUniteIt.Text = "cm⁴"
        '
        'LblNomIw
        '
        Me.LblNomIw.Location = New System.Drawing.Point(12, 433)
        Me.LblNomIw.Name = "LblNomIw"
        Me.LblNomIw.TabIndex = 74
        Me.LblNomIw.AutoSize = True
        Me.LblNomIw.Text = "Iw :"
        '
        'lblIw
        '
        Me.lblIw.Location = New System.Drawing.Point(100, 430)
        Me.lblIw.Name = "lblIw"
        Me.lblIw.Size = New System.Drawing.Size(90, 20)
        Me.lblIw.TabIndex = 75
        Me.lblIw.BackColor = System.Drawing.Color.White
        Me.lblIw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIw.Text = ""
        '
        'LblUniteIw
        '
        Me.LblUniteIw.Location = New System.Drawing.Point(196, 433)
        Me.LblUniteIw.Name = "LblUniteIw"
        Me.LblUniteIw.TabIndex = 76
        Me.LblUniteIw.AutoSize = True
        Me.LblUniteIw.Text = "10³ cm⁶"
        '
        'LblNomCarac1
        '
        Me.LblNomCarac1.Location = New System.Drawing.Point(12, 457)
        Me.LblNomCarac1.Name = "LblNomCarac1"
        Me.LblNomCarac1.TabIndex = 77
        Me.LblNomCarac1.AutoSize = True
        Me.LblNomCarac1.Text = "d :"
        '
        'lblCarac1
        '
        Me.lblCarac1.Location = New System.Drawing.Point(100, 454)
        Me.lblCarac1.Name = "lblCarac1"
        Me.lblCarac1.Size = New System.Drawing.Size(90, 20)
        Me.lblCarac1.TabIndex = 78
        Me.lblCarac1.BackColor = System.Drawing.Color.White
        Me.lblCarac1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCarac1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCarac1.Text = ""
        '
        'LblUniteCarac1
        '
        Me.LblUniteCarac1.Location = New System.Drawing.Point(196, 457)
        Me.LblUniteCarac1.Name = "LblUniteCarac1"
        Me.LblUniteCarac1.TabIndex = 79
        Me.LblUniteCarac1.AutoSize = True
        Me.LblUniteCarac1.Text = "mm"
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmCarProfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 520)
        Me.Controls.Add(Me.GbProfil)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.BtnEffacer)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.GbResultats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCarProfil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caractéristiques géométriques et mécaniques de profilés"
        Me.GbProfil.ResumeLayout(False)
        Me.GbProfil.PerformLayout()
        Me.GbResultats.ResumeLayout(False)
        Me.GbResultats.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GbProfil As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnLamine As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBMod As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBDim As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnPRS As System.Windows.Forms.RadioButton
    Friend WithEvents LblPRS1 As System.Windows.Forms.Label
    Friend WithEvents Txth As System.Windows.Forms.TextBox
    Friend WithEvents LblPRSmm1 As System.Windows.Forms.Label
    Friend WithEvents LblPRS2 As System.Windows.Forms.Label
    Friend WithEvents Txtb As System.Windows.Forms.TextBox
    Friend WithEvents LblPRSmm2 As System.Windows.Forms.Label
    Friend WithEvents LblPRS3 As System.Windows.Forms.Label
    Friend WithEvents Txttw As System.Windows.Forms.TextBox
    Friend WithEvents LblPRSmm3 As System.Windows.Forms.Label
    Friend WithEvents LblPRS4 As System.Windows.Forms.Label
    Friend WithEvents Txttf As System.Windows.Forms.TextBox
    Friend WithEvents LblPRSmm4 As System.Windows.Forms.Label
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents BtnEffacer As System.Windows.Forms.Button
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents GbResultats As System.Windows.Forms.GroupBox
    Friend WithEvents LblNomh As System.Windows.Forms.Label
    Friend WithEvents lblh As System.Windows.Forms.Label
    Friend WithEvents LblUniteh As System.Windows.Forms.Label
    Friend WithEvents LblNomb As System.Windows.Forms.Label
    Friend WithEvents lblb As System.Windows.Forms.Label
    Friend WithEvents LblUniteb As System.Windows.Forms.Label
    Friend WithEvents LblNomtw As System.Windows.Forms.Label
    Friend WithEvents lbltw As System.Windows.Forms.Label
    Friend WithEvents LblUnitetw As System.Windows.Forms.Label
    Friend WithEvents LblNomtf As System.Windows.Forms.Label
    Friend WithEvents lbltf As System.Windows.Forms.Label
    Friend WithEvents LblUnitetf As System.Windows.Forms.Label
    Friend WithEvents LblNomr As System.Windows.Forms.Label
    Friend WithEvents lblr As System.Windows.Forms.Label
    Friend WithEvents LblUniter As System.Windows.Forms.Label
    Friend WithEvents LblNomA As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents LblUniteA As System.Windows.Forms.Label
    Friend WithEvents LblNomAvz As System.Windows.Forms.Label
    Friend WithEvents lblAvz As System.Windows.Forms.Label
    Friend WithEvents LblUniteAvz As System.Windows.Forms.Label
    Friend WithEvents LblNomG As System.Windows.Forms.Label
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents LblUniteG As System.Windows.Forms.Label
    Friend WithEvents LblNomIy As System.Windows.Forms.Label
    Friend WithEvents lblIy As System.Windows.Forms.Label
    Friend WithEvents LblUniteIy As System.Windows.Forms.Label
    Friend WithEvents LblNomWely As System.Windows.Forms.Label
    Friend WithEvents lblWely As System.Windows.Forms.Label
    Friend WithEvents LblUniteWely As System.Windows.Forms.Label
    Friend WithEvents LblNomWply As System.Windows.Forms.Label
    Friend WithEvents lblWply As System.Windows.Forms.Label
    Friend WithEvents LblUniteWply As System.Windows.Forms.Label
    Friend WithEvents LblNomi_y As System.Windows.Forms.Label
    Friend WithEvents lbli_y As System.Windows.Forms.Label
    Friend WithEvents LblUnitei_y As System.Windows.Forms.Label
    Friend WithEvents LblNomIz As System.Windows.Forms.Label
    Friend WithEvents lblIz As System.Windows.Forms.Label
    Friend WithEvents LblUniteIz As System.Windows.Forms.Label
    Friend WithEvents LblNomWelz As System.Windows.Forms.Label
    Friend WithEvents lblWelz As System.Windows.Forms.Label
    Friend WithEvents LblUniteWelz As System.Windows.Forms.Label
    Friend WithEvents LblNomWplz As System.Windows.Forms.Label
    Friend WithEvents lblWplz As System.Windows.Forms.Label
    Friend WithEvents LblUniteWplz As System.Windows.Forms.Label
    Friend WithEvents LblNomi_z As System.Windows.Forms.Label
    Friend WithEvents lbli_z As System.Windows.Forms.Label
    Friend WithEvents LblUnitei_z As System.Windows.Forms.Label
    Friend WithEvents LblNomIt As System.Windows.Forms.Label
    Friend WithEvents lblIt As System.Windows.Forms.Label
    Friend WithEvents LblUniteIt As System.Windows.Forms.Label
    Friend WithEvents LblNomIw As System.Windows.Forms.Label
    Friend WithEvents lblIw As System.Windows.Forms.Label
    Friend WithEvents LblUniteIw As System.Windows.Forms.Label
    Friend WithEvents LblNomCarac1 As System.Windows.Forms.Label
    Friend WithEvents lblCarac1 As System.Windows.Forms.Label
    Friend WithEvents LblUniteCarac1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
End Class
