<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash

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
        Me.LblTitre = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblFermer = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblTitre
        '
        Me.LblTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitre.Location = New System.Drawing.Point(12, 30)
        Me.LblTitre.Name = "LblTitre"
        Me.LblTitre.Size = New System.Drawing.Size(376, 40)
        Me.LblTitre.TabIndex = 0
        Me.LblTitre.Text = "Calculette Métal"
        Me.LblTitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVersion
        '
        Me.LblVersion.Location = New System.Drawing.Point(12, 85)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(376, 40)
        Me.LblVersion.TabIndex = 1
        Me.LblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFermer
        '
        Me.LblFermer.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LblFermer.Location = New System.Drawing.Point(12, 150)
        Me.LblFermer.Name = "LblFermer"
        Me.LblFermer.Size = New System.Drawing.Size(376, 20)
        Me.LblFermer.TabIndex = 2
        Me.LblFermer.Text = "Cliquez ou appuyez sur Echap pour fermer"
        Me.LblFermer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.Controls.Add(Me.LblFermer)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblTitre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A propos ..."
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTitre As Label
    Friend WithEvents LblVersion As Label
    Friend WithEvents LblFermer As Label
End Class
