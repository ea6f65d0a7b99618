<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.TabPR = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRedacteur = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtChantier = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtEy = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtG = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtGm0 = New System.Windows.Forms.TextBox()
        Me.TxtGm1 = New System.Windows.Forms.TextBox()
        Me.TxtGm2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtGG = New System.Windows.Forms.TextBox()
        Me.TxtGQ = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtGmf = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtGFf = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtGGpr = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtGQpr = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtPsi1Qpr = New System.Windows.Forms.TextBox()
        Me.GbResult = New System.Windows.Forms.GroupBox()
        Me.RbtnResultDefaut = New System.Windows.Forms.RadioButton()
        Me.RbtnResultAutre = New System.Windows.Forms.RadioButton()
        Me.BtnResult = New System.Windows.Forms.Button()
        Me.TxtResult = New System.Windows.Forms.TextBox()
        Me.GbData = New System.Windows.Forms.GroupBox()
        Me.RbtnDataDefaut = New System.Windows.Forms.RadioButton()
        Me.RbtnDataAutre = New System.Windows.Forms.RadioButton()
        Me.BtnData = New System.Windows.Forms.Button()
        Me.TxtData = New System.Windows.Forms.TextBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnDefaut = New System.Windows.Forms.Button()
        Me.BtnAnnul = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Size = New System.Drawing.Size(436, 350)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 0
        Me.Controls.Add(Me.TabControl1)
        '
        'TabGeneral
        '
        Me.TabGeneral.Text = "Général"
        Me.TabGeneral.Size = New System.Drawing.Size(428, 324)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        '
        'TabPR
        '
        Me.TabPR.Text = "Poutre de roulement"
        Me.TabPR.Size = New System.Drawing.Size(428, 324)
        Me.TabPR.Name = "TabPR"
        Me.TabPR.TabIndex = 1
        Me.TabPR.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPR)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Text = "Rédacteur :"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.TabGeneral.Controls.Add(Me.Label1)
        '
        'TxtRedacteur
        '
        Me.TxtRedacteur.Location = New System.Drawing.Point(190, 15)
        Me.TxtRedacteur.Size = New System.Drawing.Size(220, 20)
        Me.TxtRedacteur.Name = "TxtRedacteur"
        Me.TxtRedacteur.TabIndex = 1
        Me.TabGeneral.Controls.Add(Me.TxtRedacteur)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Text = "Chantier :"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.TabGeneral.Controls.Add(Me.Label2)
        '
        'TxtChantier
        '
        Me.TxtChantier.Location = New System.Drawing.Point(190, 41)
        Me.TxtChantier.Size = New System.Drawing.Size(220, 20)
        Me.TxtChantier.Name = "TxtChantier"
        Me.TxtChantier.TabIndex = 3
        Me.TabGeneral.Controls.Add(Me.TxtChantier)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 70)
        Me.Label3.Text = "Module d'élasticité E (MPa) :"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.TabGeneral.Controls.Add(Me.Label3)
        '
        'TxtEy
        '
        Me.TxtEy.Location = New System.Drawing.Point(190, 67)
        Me.TxtEy.Size = New System.Drawing.Size(80, 20)
        Me.TxtEy.Name = "TxtEy"
        Me.TxtEy.TabIndex = 5
        Me.TabGeneral.Controls.Add(Me.TxtEy)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Text = "Module de cisaillement G (MPa) :"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.TabGeneral.Controls.Add(Me.Label4)
        '
        'TxtG
        '
        Me.TxtG.Location = New System.Drawing.Point(190, 93)
        Me.TxtG.Size = New System.Drawing.Size(80, 20)
        Me.TxtG.Name = "TxtG"
        Me.TxtG.TabIndex = 7
        Me.TabGeneral.Controls.Add(Me.TxtG)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 122)
        Me.Label5.Text = "ɣm0 / ɣm1 / ɣm2 :"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.TabGeneral.Controls.Add(Me.Label5)
        '
        'TxtGm0
        '
        Me.TxtGm0.Location = New System.Drawing.Point(190, 119)
        Me.TxtGm0.Size = New System.Drawing.Size(60, 20)
        Me.TxtGm0.Name = "TxtGm0"
        Me.TxtGm0.TabIndex = 9
        Me.TabGeneral.Controls.Add(Me.TxtGm0)
        '
        'TxtGm1
        '
        Me.TxtGm1.Location = New System.Drawing.Point(260, 119)
        Me.TxtGm1.Size = New System.Drawing.Size(60, 20)
        Me.TxtGm1.Name = "TxtGm1"
        Me.TxtGm1.TabIndex = 10
        Me.TabGeneral.Controls.Add(Me.TxtGm1)
        '
        'TxtGm2
        '
        Me.TxtGm2.Location = New System.Drawing.Point(330, 119)
        Me.TxtGm2.Size = New System.Drawing.Size(60, 20)
        Me.TxtGm2.Name = "TxtGm2"
        Me.TxtGm2.TabIndex = 11
        Me.TabGeneral.Controls.Add(Me.TxtGm2)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 148)
        Me.Label6.Text = "ɣG / ɣQ :"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.TabGeneral.Controls.Add(Me.Label6)
        '
        'TxtGG
        '
        Me.TxtGG.Location = New System.Drawing.Point(190, 145)
        Me.TxtGG.Size = New System.Drawing.Size(60, 20)
        Me.TxtGG.Name = "TxtGG"
        Me.TxtGG.TabIndex = 13
        Me.TabGeneral.Controls.Add(Me.TxtGG)
        '
        'TxtGQ
        '
        Me.TxtGQ.Location = New System.Drawing.Point(260, 145)
        Me.TxtGQ.Size = New System.Drawing.Size(60, 20)
        Me.TxtGQ.Name = "TxtGQ"
        Me.TxtGQ.TabIndex = 14
        Me.TabGeneral.Controls.Add(Me.TxtGQ)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 18)
        Me.Label7.Text = "ɣmf - fatigue, matériau :"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 0
        Me.TabPR.Controls.Add(Me.Label7)
        '
        'TxtGmf
        '
        Me.TxtGmf.Location = New System.Drawing.Point(190, 15)
        Me.TxtGmf.Size = New System.Drawing.Size(60, 20)
        Me.TxtGmf.Name = "TxtGmf"
        Me.TxtGmf.TabIndex = 1
        Me.TabPR.Controls.Add(Me.TxtGmf)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 44)
        Me.Label8.Text = "ɣFf - fatigue, charges :"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 2
        Me.TabPR.Controls.Add(Me.Label8)
        '
        'TxtGFf
        '
        Me.TxtGFf.Location = New System.Drawing.Point(190, 41)
        Me.TxtGFf.Size = New System.Drawing.Size(60, 20)
        Me.TxtGFf.Name = "TxtGFf"
        Me.TxtGFf.TabIndex = 3
        Me.TabPR.Controls.Add(Me.TxtGFf)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 70)
        Me.Label9.Text = "ɣG - poutre de roulement :"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 4
        Me.TabPR.Controls.Add(Me.Label9)
        '
        'TxtGGpr
        '
        Me.TxtGGpr.Location = New System.Drawing.Point(190, 67)
        Me.TxtGGpr.Size = New System.Drawing.Size(60, 20)
        Me.TxtGGpr.Name = "TxtGGpr"
        Me.TxtGGpr.TabIndex = 5
        Me.TabPR.Controls.Add(Me.TxtGGpr)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 96)
        Me.Label10.Text = "ɣQ - poutre de roulement :"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 6
        Me.TabPR.Controls.Add(Me.Label10)
        '
        'TxtGQpr
        '
        Me.TxtGQpr.Location = New System.Drawing.Point(190, 93)
        Me.TxtGQpr.Size = New System.Drawing.Size(60, 20)
        Me.TxtGQpr.Name = "TxtGQpr"
        Me.TxtGQpr.TabIndex = 7
        Me.TabPR.Controls.Add(Me.TxtGQpr)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 122)
        Me.Label11.Text = "ψ1 - charge roulante verticale :"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 8
        Me.TabPR.Controls.Add(Me.Label11)
        '
        'TxtPsi1Qpr
        '
        Me.TxtPsi1Qpr.Location = New System.Drawing.Point(190, 119)
        Me.TxtPsi1Qpr.Size = New System.Drawing.Size(60, 20)
        Me.TxtPsi1Qpr.Name = "TxtPsi1Qpr"
        Me.TxtPsi1Qpr.TabIndex = 9
        Me.TabPR.Controls.Add(Me.TxtPsi1Qpr)
        '
        'GbResult
        '
        Me.GbResult.Location = New System.Drawing.Point(12, 172)
        Me.GbResult.Size = New System.Drawing.Size(404, 70)
        Me.GbResult.Text = "Répertoire des notes de calcul"
        Me.GbResult.Name = "GbResult"
        Me.GbResult.TabIndex = 15
        Me.TabGeneral.Controls.Add(Me.GbResult)
        '
        'RbtnResultDefaut
        '
        Me.RbtnResultDefaut.AutoSize = True
        Me.RbtnResultDefaut.Location = New System.Drawing.Point(10, 18)
        Me.RbtnResultDefaut.Text = "Par défaut (répertoire de travail)"
        Me.RbtnResultDefaut.Name = "RbtnResultDefaut"
        Me.RbtnResultDefaut.TabIndex = 0
        Me.GbResult.Controls.Add(Me.RbtnResultDefaut)
        '
        'RbtnResultAutre
        '
        Me.RbtnResultAutre.AutoSize = True
        Me.RbtnResultAutre.Location = New System.Drawing.Point(230, 18)
        Me.RbtnResultAutre.Text = "Autre :"
        Me.RbtnResultAutre.Name = "RbtnResultAutre"
        Me.RbtnResultAutre.TabIndex = 1
        Me.GbResult.Controls.Add(Me.RbtnResultAutre)
        '
        'BtnResult
        '
        Me.BtnResult.Location = New System.Drawing.Point(366, 15)
        Me.BtnResult.Size = New System.Drawing.Size(30, 23)
        Me.BtnResult.Text = "..."
        Me.BtnResult.Name = "BtnResult"
        Me.BtnResult.TabIndex = 2
        Me.GbResult.Controls.Add(Me.BtnResult)
        '
        'TxtResult
        '
        Me.TxtResult.Location = New System.Drawing.Point(10, 42)
        Me.TxtResult.Size = New System.Drawing.Size(386, 20)
        Me.TxtResult.ReadOnly = True
        Me.TxtResult.Name = "TxtResult"
        Me.TxtResult.TabIndex = 3
        Me.GbResult.Controls.Add(Me.TxtResult)
        '
        'GbData
        '
        Me.GbData.Location = New System.Drawing.Point(12, 248)
        Me.GbData.Size = New System.Drawing.Size(404, 70)
        Me.GbData.Text = "Répertoire des données"
        Me.GbData.Name = "GbData"
        Me.GbData.TabIndex = 16
        Me.TabGeneral.Controls.Add(Me.GbData)
        '
        'RbtnDataDefaut
        '
        Me.RbtnDataDefaut.AutoSize = True
        Me.RbtnDataDefaut.Location = New System.Drawing.Point(10, 18)
        Me.RbtnDataDefaut.Text = "Par défaut (répertoire de travail)"
        Me.RbtnDataDefaut.Name = "RbtnDataDefaut"
        Me.RbtnDataDefaut.TabIndex = 0
        Me.GbData.Controls.Add(Me.RbtnDataDefaut)
        '
        'RbtnDataAutre
        '
        Me.RbtnDataAutre.AutoSize = True
        Me.RbtnDataAutre.Location = New System.Drawing.Point(230, 18)
        Me.RbtnDataAutre.Text = "Autre :"
        Me.RbtnDataAutre.Name = "RbtnDataAutre"
        Me.RbtnDataAutre.TabIndex = 1
        Me.GbData.Controls.Add(Me.RbtnDataAutre)
        '
        'BtnData
        '
        Me.BtnData.Location = New System.Drawing.Point(366, 15)
        Me.BtnData.Size = New System.Drawing.Size(30, 23)
        Me.BtnData.Text = "..."
        Me.BtnData.Name = "BtnData"
        Me.BtnData.TabIndex = 2
        Me.GbData.Controls.Add(Me.BtnData)
        '
        'TxtData
        '
        Me.TxtData.Location = New System.Drawing.Point(10, 42)
        Me.TxtData.Size = New System.Drawing.Size(386, 20)
        Me.TxtData.ReadOnly = True
        Me.TxtData.Name = "TxtData"
        Me.TxtData.TabIndex = 3
        Me.GbData.Controls.Add(Me.TxtData)
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(192, 372)
        Me.BtnOK.Size = New System.Drawing.Size(80, 25)
        Me.BtnOK.Text = "OK"
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.TabIndex = 1
        Me.Controls.Add(Me.BtnOK)
        '
        'BtnDefaut
        '
        Me.BtnDefaut.Location = New System.Drawing.Point(278, 372)
        Me.BtnDefaut.Size = New System.Drawing.Size(80, 25)
        Me.BtnDefaut.Text = "Défaut"
        Me.BtnDefaut.Name = "BtnDefaut"
        Me.BtnDefaut.TabIndex = 2
        Me.Controls.Add(Me.BtnDefaut)
        '
        'BtnAnnul
        '
        Me.BtnAnnul.Location = New System.Drawing.Point(364, 372)
        Me.BtnAnnul.Size = New System.Drawing.Size(80, 25)
        Me.BtnAnnul.Text = "Annuler"
        Me.BtnAnnul.Name = "BtnAnnul"
        Me.BtnAnnul.TabIndex = 3
        Me.Controls.Add(Me.BtnAnnul)
        Me.ToolTip1.SetToolTip(Me.TxtRedacteur, "Un seul mot : les espaces sont remplacés par _")
        Me.ToolTip1.SetToolTip(Me.TxtChantier, "Un seul mot : les espaces sont remplacés par _")
        Me.ToolTip1.SetToolTip(Me.BtnDefaut, "Revient aux valeurs par défaut du logiciel")
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmConfig
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnAnnul
        Me.ClientSize = New System.Drawing.Size(460, 408)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabGeneral As TabPage
    Friend WithEvents TabPR As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtRedacteur As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtChantier As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtEy As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtG As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtGm0 As TextBox
    Friend WithEvents TxtGm1 As TextBox
    Friend WithEvents TxtGm2 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtGG As TextBox
    Friend WithEvents TxtGQ As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtGmf As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtGFf As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtGGpr As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtGQpr As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtPsi1Qpr As TextBox
    Friend WithEvents GbResult As GroupBox
    Friend WithEvents RbtnResultDefaut As RadioButton
    Friend WithEvents RbtnResultAutre As RadioButton
    Friend WithEvents BtnResult As Button
    Friend WithEvents TxtResult As TextBox
    Friend WithEvents GbData As GroupBox
    Friend WithEvents RbtnDataDefaut As RadioButton
    Friend WithEvents RbtnDataAutre As RadioButton
    Friend WithEvents BtnData As Button
    Friend WithEvents TxtData As TextBox
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnDefaut As Button
    Friend WithEvents BtnAnnul As Button
    Friend WithEvents EP1 As ErrorProvider
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
End Class
