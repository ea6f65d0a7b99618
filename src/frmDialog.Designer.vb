<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnAnnul = New System.Windows.Forms.Button()
        Me.ChkbAffichDialog = New System.Windows.Forms.CheckBox()
        Me.RtbDialog = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnAnnul, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOK.Location = New System.Drawing.Point(3, 3)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(67, 23)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.BtnOK, "Pour continuer malgré l'avertissement")
        '
        'BtnAnnul
        '
        Me.BtnAnnul.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnAnnul.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnul.Location = New System.Drawing.Point(76, 3)
        Me.BtnAnnul.Name = "BtnAnnul"
        Me.BtnAnnul.Size = New System.Drawing.Size(67, 23)
        Me.BtnAnnul.TabIndex = 1
        Me.BtnAnnul.Text = "Annuler"
        Me.ToolTip1.SetToolTip(Me.BtnAnnul, "Cliquez sur ce bouton pour revenir au programme d'entrée de données")
        '
        'ChkbAffichDialog
        '
        Me.ChkbAffichDialog.AutoSize = True
        Me.ChkbAffichDialog.Location = New System.Drawing.Point(13, 230)
        Me.ChkbAffichDialog.Name = "ChkbAffichDialog"
        Me.ChkbAffichDialog.Size = New System.Drawing.Size(186, 17)
        Me.ChkbAffichDialog.TabIndex = 1
        Me.ChkbAffichDialog.Text = "Ne plus afficher cet avertissement"
        Me.ToolTip1.SetToolTip(Me.ChkbAffichDialog, "Cochez cette case si vous ne voulez plus voir apparaitre cet avertissement")
        Me.ChkbAffichDialog.UseVisualStyleBackColor = True
        '
        'RtbDialog
        '
        Me.RtbDialog.Location = New System.Drawing.Point(13, 12)
        Me.RtbDialog.Name = "RtbDialog"
        Me.RtbDialog.Size = New System.Drawing.Size(408, 198)
        Me.RtbDialog.TabIndex = 2
        Me.RtbDialog.Text = ""
        '
        'frmDialog
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnAnnul
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.RtbDialog)
        Me.Controls.Add(Me.ChkbAffichDialog)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialog"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avertissement"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnAnnul As Button
    Friend WithEvents ChkbAffichDialog As CheckBox
    Friend WithEvents RtbDialog As RichTextBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
