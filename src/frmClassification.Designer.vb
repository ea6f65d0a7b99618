<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmClassification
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBMod = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBDim = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CBacier = New System.Windows.Forms.ComboBox()
        Me.GbSollicitation = New System.Windows.Forms.GroupBox()
        Me.RbtnCompression = New System.Windows.Forms.RadioButton()
        Me.RbtnFlexion = New System.Windows.Forms.RadioButton()
        Me.RbtnFlexComp = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNEd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnEffacer = New System.Windows.Forms.Button()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.GbResultats = New System.Windows.Forms.GroupBox()
        Me.LblNomEps = New System.Windows.Forms.Label()
        Me.lblEps = New System.Windows.Forms.Label()
        Me.LblNomCtf = New System.Windows.Forms.Label()
        Me.lblCtf = New System.Windows.Forms.Label()
        Me.LblNomCtw = New System.Windows.Forms.Label()
        Me.lblCtw = New System.Windows.Forms.Label()
        Me.LblNomClSemelle = New System.Windows.Forms.Label()
        Me.lblClSemelle = New System.Windows.Forms.Label()
        Me.LblNomClAme = New System.Windows.Forms.Label()
        Me.lblClAme = New System.Windows.Forms.Label()
        Me.LblNomClSection = New System.Windows.Forms.Label()
        Me.lblClSection = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GbProfil.SuspendLayout()
        Me.GbSollicitation.SuspendLayout()
        Me.GbResultats.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GbProfil
        '
        Me.GbProfil.Location = New System.Drawing.Point(12, 12)
        Me.GbProfil.Name = "GbProfil"
        Me.GbProfil.Size = New System.Drawing.Size(270, 120)
        Me.GbProfil.TabIndex = 0
        Me.GbProfil.Text = "Profilé et acier"
        Me.GbProfil.TabStop = False
        Me.GbProfil.Controls.Add(Me.Label1)
        Me.GbProfil.Controls.Add(Me.CBMod)
        Me.GbProfil.Controls.Add(Me.Label2)
        Me.GbProfil.Controls.Add(Me.CBDim)
        Me.GbProfil.Controls.Add(Me.Label3)
        Me.GbProfil.Controls.Add(Me.CBacier)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Série :"
        '
        'CBMod
        '
        Me.CBMod.Location = New System.Drawing.Point(90, 23)
        Me.CBMod.Name = "CBMod"
        Me.CBMod.Size = New System.Drawing.Size(170, 21)
        Me.CBMod.TabIndex = 2
        Me.CBMod.FormattingEnabled = True
        Me.CBMod.Items.AddRange(New Object() {"IPN", "IPE", "HEA", "HEB"})
        Me.CBMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Taille :"
        '
        'CBDim
        '
        Me.CBDim.Location = New System.Drawing.Point(90, 51)
        Me.CBDim.Name = "CBDim"
        Me.CBDim.Size = New System.Drawing.Size(110, 21)
        Me.CBDim.TabIndex = 4
        Me.CBDim.FormattingEnabled = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Acier :"
        '
        'CBacier
        '
        Me.CBacier.Location = New System.Drawing.Point(90, 79)
        Me.CBacier.Name = "CBacier"
        Me.CBacier.Size = New System.Drawing.Size(170, 21)
        Me.CBacier.TabIndex = 6
        Me.CBacier.FormattingEnabled = True
        Me.CBacier.Items.AddRange(New Object() {"Nuance d'acier S 235", "Nuance d'acier S 275", "Nuance d'acier S 355", "Nuance d'acier S 420", "Nuance d'acier S 460"})
        Me.CBacier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GbSollicitation
        '
        Me.GbSollicitation.Location = New System.Drawing.Point(12, 140)
        Me.GbSollicitation.Name = "GbSollicitation"
        Me.GbSollicitation.Size = New System.Drawing.Size(270, 130)
        Me.GbSollicitation.TabIndex = 7
        Me.GbSollicitation.Text = "Sollicitation"
        Me.GbSollicitation.TabStop = False
        Me.GbSollicitation.Controls.Add(Me.RbtnCompression)
        Me.GbSollicitation.Controls.Add(Me.RbtnFlexion)
        Me.GbSollicitation.Controls.Add(Me.RbtnFlexComp)
        Me.GbSollicitation.Controls.Add(Me.Label4)
        Me.GbSollicitation.Controls.Add(Me.TxtNEd)
        Me.GbSollicitation.Controls.Add(Me.Label5)
        '
        'RbtnCompression
        '
        Me.RbtnCompression.Location = New System.Drawing.Point(12, 22)
        Me.RbtnCompression.Name = "RbtnCompression"
        Me.RbtnCompression.TabIndex = 8
        Me.RbtnCompression.AutoSize = True
        Me.RbtnCompression.Text = "Compression simple"
        Me.RbtnCompression.UseVisualStyleBackColor = True
        '
        'RbtnFlexion
        '
        Me.RbtnFlexion.Location = New System.Drawing.Point(12, 46)
        Me.RbtnFlexion.Name = "RbtnFlexion"
        Me.RbtnFlexion.TabIndex = 9
        Me.RbtnFlexion.AutoSize = True
        Me.RbtnFlexion.Text = "Flexion simple (axe fort y)"
        Me.RbtnFlexion.UseVisualStyleBackColor = True
        Me.RbtnFlexion.Checked = True
        '
        'RbtnFlexComp
        '
        Me.RbtnFlexComp.Location = New System.Drawing.Point(12, 70)
        Me.RbtnFlexComp.Name = "RbtnFlexComp"
        Me.RbtnFlexComp.TabIndex = 10
        Me.RbtnFlexComp.AutoSize = True
        Me.RbtnFlexComp.Text = "Flexion composée (N + My)"
        Me.RbtnFlexComp.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        Me.Label4.AutoSize = True
        Me.Label4.Text = "NEd (compression) :"
        '
        'TxtNEd
        '
        Me.TxtNEd.Location = New System.Drawing.Point(140, 97)
        Me.TxtNEd.Name = "TxtNEd"
        Me.TxtNEd.Size = New System.Drawing.Size(80, 20)
        Me.TxtNEd.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(226, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 13
        Me.Label5.AutoSize = True
        Me.Label5.Text = "(kN)"
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Location = New System.Drawing.Point(12, 283)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(75, 23)
        Me.BtnCalcul.TabIndex = 14
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Détermine les classes suivant l'EN 1993-1-1 tableau 5.2")
        '
        'BtnEffacer
        '
        Me.BtnEffacer.Location = New System.Drawing.Point(110, 283)
        Me.BtnEffacer.Name = "BtnEffacer"
        Me.BtnEffacer.Size = New System.Drawing.Size(75, 23)
        Me.BtnEffacer.TabIndex = 15
        Me.BtnEffacer.Text = "Effacer"
        Me.BtnEffacer.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnEffacer, "Efface les résultats")
        '
        'BtnQuitter
        '
        Me.BtnQuitter.Location = New System.Drawing.Point(207, 283)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(75, 23)
        Me.BtnQuitter.TabIndex = 16
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnQuitter, "Ferme la fenêtre")
        '
        'GbResultats
        '
        Me.GbResultats.Location = New System.Drawing.Point(295, 12)
        Me.GbResultats.Name = "GbResultats"
        Me.GbResultats.Size = New System.Drawing.Size(250, 210)
        Me.GbResultats.TabIndex = 17
        Me.GbResultats.Text = "Résultats"
        Me.GbResultats.TabStop = False
        Me.GbResultats.Controls.Add(Me.LblNomEps)
        Me.GbResultats.Controls.Add(Me.lblEps)
        Me.GbResultats.Controls.Add(Me.LblNomCtf)
        Me.GbResultats.Controls.Add(Me.lblCtf)
        Me.GbResultats.Controls.Add(Me.LblNomCtw)
        Me.GbResultats.Controls.Add(Me.lblCtw)
        Me.GbResultats.Controls.Add(Me.LblNomClSemelle)
        Me.GbResultats.Controls.Add(Me.lblClSemelle)
        Me.GbResultats.Controls.Add(Me.LblNomClAme)
        Me.GbResultats.Controls.Add(Me.lblClAme)
        Me.GbResultats.Controls.Add(Me.LblNomClSection)
        Me.GbResultats.Controls.Add(Me.lblClSection)
        '
        'LblNomEps
        '
        Me.LblNomEps.Location = New System.Drawing.Point(12, 25)
        Me.LblNomEps.Name = "LblNomEps"
        Me.LblNomEps.TabIndex = 18
        Me.LblNomEps.AutoSize = True
        Me.LblNomEps.Text = "ε = √(235/fy) :"
        '
        'lblEps
        '
        Me.lblEps.Location = New System.Drawing.Point(150, 22)
        Me.lblEps.Name = "lblEps"
        Me.lblEps.Size = New System.Drawing.Size(80, 20)
        Me.lblEps.TabIndex = 19
        Me.lblEps.BackColor = System.Drawing.Color.White
        Me.lblEps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblEps.Text = ""
        '
        'LblNomCtf
        '
        Me.LblNomCtf.Location = New System.Drawing.Point(12, 55)
        Me.LblNomCtf.Name = "LblNomCtf"
        Me.LblNomCtf.TabIndex = 20
        Me.LblNomCtf.AutoSize = True
        Me.LblNomCtf.Text = "c/tf semelle :"
        '
        'lblCtf
        '
        Me.lblCtf.Location = New System.Drawing.Point(150, 52)
        Me.lblCtf.Name = "lblCtf"
        Me.lblCtf.Size = New System.Drawing.Size(80, 20)
        Me.lblCtf.TabIndex = 21
        Me.lblCtf.BackColor = System.Drawing.Color.White
        Me.lblCtf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCtf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCtf.Text = ""
        '
        'LblNomCtw
        '
        Me.LblNomCtw.Location = New System.Drawing.Point(12, 85)
        Me.LblNomCtw.Name = "LblNomCtw"
        Me.LblNomCtw.TabIndex = 22
        Me.LblNomCtw.AutoSize = True
        Me.LblNomCtw.Text = "c/tw âme :"
        '
        'lblCtw
        '
        Me.lblCtw.Location = New System.Drawing.Point(150, 82)
        Me.lblCtw.Name = "lblCtw"
        Me.lblCtw.Size = New System.Drawing.Size(80, 20)
        Me.lblCtw.TabIndex = 23
        Me.lblCtw.BackColor = System.Drawing.Color.White
        Me.lblCtw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCtw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCtw.Text = ""
        '
        'LblNomClSemelle
        '
        Me.LblNomClSemelle.Location = New System.Drawing.Point(12, 115)
        Me.LblNomClSemelle.Name = "LblNomClSemelle"
        Me.LblNomClSemelle.TabIndex = 24
        Me.LblNomClSemelle.AutoSize = True
        Me.LblNomClSemelle.Text = "Classe de la semelle :"
        '
        'lblClSemelle
        '
        Me.lblClSemelle.Location = New System.Drawing.Point(150, 112)
        Me.lblClSemelle.Name = "lblClSemelle"
        Me.lblClSemelle.Size = New System.Drawing.Size(80, 20)
        Me.lblClSemelle.TabIndex = 25
        Me.lblClSemelle.BackColor = System.Drawing.Color.White
        Me.lblClSemelle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClSemelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClSemelle.Text = ""
        '
        'LblNomClAme
        '
        Me.LblNomClAme.Location = New System.Drawing.Point(12, 145)
        Me.LblNomClAme.Name = "LblNomClAme"
        Me.LblNomClAme.TabIndex = 26
        Me.LblNomClAme.AutoSize = True
        Me.LblNomClAme.Text = "Classe de l'âme :"
        '
        'lblClAme
        '
        Me.lblClAme.Location = New System.Drawing.Point(150, 142)
        Me.lblClAme.Name = "lblClAme"
        Me.lblClAme.Size = New System.Drawing.Size(80, 20)
        Me.lblClAme.TabIndex = 27
        Me.lblClAme.BackColor = System.Drawing.Color.White
        Me.lblClAme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClAme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClAme.Text = ""
        '
        'LblNomClSection
        '
        Me.LblNomClSection.Location = New System.Drawing.Point(12, 175)
        Me.LblNomClSection.Name = "LblNomClSection"
        Me.LblNomClSection.TabIndex = 28
        Me.LblNomClSection.AutoSize = True
        Me.LblNomClSection.Text = "Classe de la section :"
        '
        'lblClSection
        '
        Me.lblClSection.Location = New System.Drawing.Point(150, 172)
        Me.lblClSection.Name = "lblClSection"
        Me.lblClSection.Size = New System.Drawing.Size(80, 20)
        Me.lblClSection.TabIndex = 29
        Me.lblClSection.BackColor = System.Drawing.Color.White
        Me.lblClSection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClSection.Text = ""
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmClassification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 320)
        Me.Controls.Add(Me.GbProfil)
        Me.Controls.Add(Me.GbSollicitation)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.BtnEffacer)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.GbResultats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmClassification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Classification de profilés"
        Me.GbProfil.ResumeLayout(False)
        Me.GbProfil.PerformLayout()
        Me.GbSollicitation.ResumeLayout(False)
        Me.GbSollicitation.PerformLayout()
        Me.GbResultats.ResumeLayout(False)
        Me.GbResultats.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GbProfil As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBMod As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBDim As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CBacier As System.Windows.Forms.ComboBox
    Friend WithEvents GbSollicitation As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnCompression As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnFlexion As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnFlexComp As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtNEd As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents BtnEffacer As System.Windows.Forms.Button
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents GbResultats As System.Windows.Forms.GroupBox
    Friend WithEvents LblNomEps As System.Windows.Forms.Label
    Friend WithEvents lblEps As System.Windows.Forms.Label
    Friend WithEvents LblNomCtf As System.Windows.Forms.Label
    Friend WithEvents lblCtf As System.Windows.Forms.Label
    Friend WithEvents LblNomCtw As System.Windows.Forms.Label
    Friend WithEvents lblCtw As System.Windows.Forms.Label
    Friend WithEvents LblNomClSemelle As System.Windows.Forms.Label
    Friend WithEvents lblClSemelle As System.Windows.Forms.Label
    Friend WithEvents LblNomClAme As System.Windows.Forms.Label
    Friend WithEvents lblClAme As System.Windows.Forms.Label
    Friend WithEvents LblNomClSection As System.Windows.Forms.Label
    Friend WithEvents lblClSection As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
End Class
