<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnPoteau = New System.Windows.Forms.Button()
        Me.BtnS = New System.Windows.Forms.Button()
        Me.BtnPanne = New System.Windows.Forms.Button()
        Me.BtnPRS = New System.Windows.Forms.Button()
        Me.BtnAssembPotPou = New System.Windows.Forms.Button()
        Me.BtnClassification = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnAssembPouPou = New System.Windows.Forms.Button()
        Me.BtnEffPR = New System.Windows.Forms.Button()
        Me.BtnCheminRoulement = New System.Windows.Forms.Button()
        Me.BtnPiedEnc = New System.Windows.Forms.Button()
        Me.BtnPiedArti = New System.Windows.Forms.Button()
        Me.BtnPoutre = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnApropos = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnConfig = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(452, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lancez le calcul de votre choix en cliquant sur l'un des boutons ci-dessous :"
        '
        'BtnPoteau
        '
        Me.BtnPoteau.Location = New System.Drawing.Point(222, 318)
        Me.BtnPoteau.Name = "BtnPoteau"
        Me.BtnPoteau.Size = New System.Drawing.Size(190, 50)
        Me.BtnPoteau.TabIndex = 2
        Me.BtnPoteau.Text = "Poteau"
        Me.ToolTip1.SetToolTip(Me.BtnPoteau, "Calcul de poteau suivant l'Eurocode 3")
        Me.BtnPoteau.UseVisualStyleBackColor = True
        Me.BtnPoteau.Visible = False
        '
        'BtnS
        '
        Me.BtnS.Location = New System.Drawing.Point(12, 319)
        Me.BtnS.Name = "BtnS"
        Me.BtnS.Size = New System.Drawing.Size(190, 50)
        Me.BtnS.TabIndex = 6
        Me.BtnS.Text = "Rigidité en cisaillement de tôle"
        Me.ToolTip1.SetToolTip(Me.BtnS, "Calcul de la rigidité en cisaillement de tôle à profil trapézoidal conforme à EN " &
        "1993-1-3 pour la détermination du bloquage en déversement")
        Me.BtnS.UseVisualStyleBackColor = True
        '
        'BtnPanne
        '
        Me.BtnPanne.Location = New System.Drawing.Point(12, 257)
        Me.BtnPanne.Name = "BtnPanne"
        Me.BtnPanne.Size = New System.Drawing.Size(190, 50)
        Me.BtnPanne.TabIndex = 5
        Me.BtnPanne.Text = "Pannes de toiture (F2)"
        Me.ToolTip1.SetToolTip(Me.BtnPanne, "Calcul des pannes de couverture suivant l'Eurocode 3")
        Me.BtnPanne.UseVisualStyleBackColor = True
        '
        'BtnPRS
        '
        Me.BtnPRS.Location = New System.Drawing.Point(222, 196)
        Me.BtnPRS.Name = "BtnPRS"
        Me.BtnPRS.Size = New System.Drawing.Size(190, 50)
        Me.BtnPRS.TabIndex = 9
        Me.BtnPRS.Text = "Caractéristiques géométriques et mécaniques de profilés"
        Me.ToolTip1.SetToolTip(Me.BtnPRS, "Calcul des caractéristiques géométriques de Profilés Reconstitués Soudés")
        Me.BtnPRS.UseVisualStyleBackColor = True
        '
        'BtnAssembPotPou
        '
        Me.BtnAssembPotPou.Location = New System.Drawing.Point(439, 196)
        Me.BtnAssembPotPou.Name = "BtnAssembPotPou"
        Me.BtnAssembPotPou.Size = New System.Drawing.Size(190, 50)
        Me.BtnAssembPotPou.TabIndex = 8
        Me.BtnAssembPotPou.Text = "Assemblage poteau-poutre par platine d'about boulonné"
        Me.ToolTip1.SetToolTip(Me.BtnAssembPotPou, "Calcul d'assemblage de poutres sur poteau par platines d'about boulonnée avec bou" &
        "lons précontraint suivant l'EN1993-1-8")
        Me.BtnAssembPotPou.UseVisualStyleBackColor = True
        Me.BtnAssembPotPou.Visible = False
        '
        'BtnClassification
        '
        Me.BtnClassification.Location = New System.Drawing.Point(222, 257)
        Me.BtnClassification.Name = "BtnClassification"
        Me.BtnClassification.Size = New System.Drawing.Size(190, 50)
        Me.BtnClassification.TabIndex = 11
        Me.BtnClassification.Text = "Classification de profilés"
        Me.ToolTip1.SetToolTip(Me.BtnClassification, "Déterminations des classes 1,2 ou 3 en compression, flexion ou mixte suivant l'ef" &
        "fort supporté")
        Me.BtnClassification.UseVisualStyleBackColor = True
        '
        'BtnAssembPouPou
        '
        Me.BtnAssembPouPou.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAssembPouPou.Location = New System.Drawing.Point(439, 257)
        Me.BtnAssembPouPou.Name = "BtnAssembPouPou"
        Me.BtnAssembPouPou.Size = New System.Drawing.Size(190, 50)
        Me.BtnAssembPouPou.TabIndex = 7
        Me.BtnAssembPouPou.Text = "Assemblage poutre-poutre par platine d'about boulonné"
        Me.ToolTip1.SetToolTip(Me.BtnAssembPouPou, "Calcul d'assemblage de poutre/poutre par platine boulonnée avec boulons précontrai" &
        "nts suivant l'EN1993-1-8")
        Me.BtnAssembPouPou.UseVisualStyleBackColor = True
        Me.BtnAssembPouPou.Visible = False
        '
        'BtnEffPR
        '
        Me.BtnEffPR.Location = New System.Drawing.Point(650, 257)
        Me.BtnEffPR.Name = "BtnEffPR"
        Me.BtnEffPR.Size = New System.Drawing.Size(190, 50)
        Me.BtnEffPR.TabIndex = 15
        Me.BtnEffPR.Text = "Efforts induits par les appareils de levage"
        Me.ToolTip1.SetToolTip(Me.BtnEffPR, "Détermination des efforts induits par les pont-roulants suivant EN 1993-3")
        Me.BtnEffPR.UseVisualStyleBackColor = True
        Me.BtnEffPR.Visible = False
        '
        'BtnCheminRoulement
        '
        Me.BtnCheminRoulement.Image = CType(resources.GetObject("BtnCheminRoulement.Image"), System.Drawing.Image)
        Me.BtnCheminRoulement.Location = New System.Drawing.Point(650, 318)
        Me.BtnCheminRoulement.Name = "BtnCheminRoulement"
        Me.BtnCheminRoulement.Size = New System.Drawing.Size(190, 50)
        Me.BtnCheminRoulement.TabIndex = 16
        Me.BtnCheminRoulement.Text = "Chemin de roulement"
        Me.BtnCheminRoulement.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnCheminRoulement, "Vérification du profilé support du pont roulant")
        Me.BtnCheminRoulement.UseVisualStyleBackColor = True
        Me.BtnCheminRoulement.Visible = False
        '
        'BtnPiedEnc
        '
        Me.BtnPiedEnc.Image = CType(resources.GetObject("BtnPiedEnc.Image"), System.Drawing.Image)
        Me.BtnPiedEnc.Location = New System.Drawing.Point(439, 318)
        Me.BtnPiedEnc.Name = "BtnPiedEnc"
        Me.BtnPiedEnc.Size = New System.Drawing.Size(190, 50)
        Me.BtnPiedEnc.TabIndex = 13
        Me.BtnPiedEnc.Text = "Pied de poteau encastré"
        Me.BtnPiedEnc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnPiedEnc, "Calcul de pied de poteau encastré suivant l'EN1993-1-8")
        Me.BtnPiedEnc.UseVisualStyleBackColor = True
        Me.BtnPiedEnc.Visible = False
        '
        'BtnPiedArti
        '
        Me.BtnPiedArti.Image = CType(resources.GetObject("BtnPiedArti.Image"), System.Drawing.Image)
        Me.BtnPiedArti.Location = New System.Drawing.Point(651, 196)
        Me.BtnPiedArti.Name = "BtnPiedArti"
        Me.BtnPiedArti.Size = New System.Drawing.Size(190, 50)
        Me.BtnPiedArti.TabIndex = 12
        Me.BtnPiedArti.Text = "Pied de poteau articulé"
        Me.BtnPiedArti.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnPiedArti, "Calcul de pied de poteau articulé suivant l'EN1993-1-8")
        Me.BtnPiedArti.UseVisualStyleBackColor = True
        Me.BtnPiedArti.Visible = False
        '
        'BtnPoutre
        '
        Me.BtnPoutre.Location = New System.Drawing.Point(12, 196)
        Me.BtnPoutre.Name = "BtnPoutre"
        Me.BtnPoutre.Size = New System.Drawing.Size(190, 50)
        Me.BtnPoutre.TabIndex = 17
        Me.BtnPoutre.Text = "Poutre Continue Identique (F1)"
        Me.BtnPoutre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnPoutre, "Vérification de poutre métallique d'une à plusieurs travées identiques sous charg" &
        "es réparties identiques")
        Me.BtnPoutre.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(699, 101)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(120, 31)
        Me.BtnAide.TabIndex = 20
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Cliquez sur le bouton pour faire apparaitre la notice du logiciel")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnApropos
        '
        Me.BtnApropos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnApropos.Location = New System.Drawing.Point(699, 9)
        Me.BtnApropos.Name = "BtnApropos"
        Me.BtnApropos.Size = New System.Drawing.Size(121, 31)
        Me.BtnApropos.TabIndex = 18
        Me.BtnApropos.Text = "A propos ..."
        Me.BtnApropos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Monotype Corsiva", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(32, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(597, 80)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Calculette de construction métallique"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnConfig
        '
        Me.BtnConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConfig.Location = New System.Drawing.Point(700, 58)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(120, 31)
        Me.BtnConfig.TabIndex = 19
        Me.BtnConfig.Text = "Configuration"
        Me.BtnConfig.UseVisualStyleBackColor = True
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 390)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnConfig)
        Me.Controls.Add(Me.BtnApropos)
        Me.Controls.Add(Me.BtnPoutre)
        Me.Controls.Add(Me.BtnCheminRoulement)
        Me.Controls.Add(Me.BtnEffPR)
        Me.Controls.Add(Me.BtnPiedEnc)
        Me.Controls.Add(Me.BtnPiedArti)
        Me.Controls.Add(Me.BtnClassification)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnPRS)
        Me.Controls.Add(Me.BtnAssembPotPou)
        Me.Controls.Add(Me.BtnAssembPouPou)
        Me.Controls.Add(Me.BtnS)
        Me.Controls.Add(Me.BtnPanne)
        Me.Controls.Add(Me.BtnPoteau)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculette Construction métallique"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents BtnPoteau As Button
    Friend WithEvents BtnS As Button
    Friend WithEvents BtnPanne As Button
    Friend WithEvents BtnPRS As Button
    Friend WithEvents BtnAssembPotPou As Button
    Friend WithEvents BtnAssembPouPou As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnPiedArti As Button
    Friend WithEvents BtnClassification As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents BtnPiedEnc As Button
    Friend WithEvents BtnPoutre As Button
    Friend WithEvents BtnCheminRoulement As Button
    Friend WithEvents BtnEffPR As Button
    Friend WithEvents BtnApropos As Button
    Friend WithEvents BtnConfig As Button
    Friend WithEvents BtnAide As Button
End Class
