<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssembPoPo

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

    ' Module non disponible : la fenêtre ne montre que l'image Nondispo et son message.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PbNondispo = New System.Windows.Forms.PictureBox()
        Me.LblNondispo = New System.Windows.Forms.Label()
        CType(Me.PbNondispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbNondispo
        '
        Me.PbNondispo.Image = Global.Calculette_Metal.My.Resources.Resources.Nondispo
        Me.PbNondispo.Location = New System.Drawing.Point(12, 12)
        Me.PbNondispo.Name = "PbNondispo"
        Me.PbNondispo.Size = New System.Drawing.Size(128, 128)
        Me.PbNondispo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbNondispo.TabIndex = 0
        Me.PbNondispo.TabStop = False
        '
        'LblNondispo
        '
        Me.LblNondispo.Location = New System.Drawing.Point(150, 12)
        Me.LblNondispo.Name = "LblNondispo"
        Me.LblNondispo.Size = New System.Drawing.Size(250, 128)
        Me.LblNondispo.TabIndex = 1
        Me.LblNondispo.Text = "Le module assemblage poutre-poutre n'est pas disponible dans cette version de Calculette Métal."
        Me.LblNondispo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAssembPoPo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 152)
        Me.Controls.Add(Me.LblNondispo)
        Me.Controls.Add(Me.PbNondispo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAssembPoPo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assemblage poutre-poutre - module non disponible"
        CType(Me.PbNondispo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PbNondispo As PictureBox
    Friend WithEvents LblNondispo As Label
End Class
