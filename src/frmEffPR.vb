<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEffPR
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RbtnLambdadirect As RadioButton
    Friend WithEvents ChkbAlphaMaxi As CheckBox
    Friend WithEvents Chkby As CheckBox
    Friend WithEvents Chkbx As CheckBox
    Friend WithEvents RbtnAlphaCal As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RbtnPhi3 As RadioButton
    Friend WithEvents Gbphi3 As GroupBox
    Friend WithEvents Txtdm As TextBox
    Friend WithEvents Txtm As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents RbtnPhi3Eval As RadioButton
    ''' <summary>
    ''' Option buttons placed in the same container as RbtnPhi3 or RbtnPhi2 would clear them when
    ''' checked, so each known/evaluated pair needs its own container.
    ''' </summary>
    Friend WithEvents RbtnPhi3Connu As RadioButton
    Friend WithEvents RbtnPhi2 As RadioButton
    Friend WithEvents GbPhi2 As GroupBox
    Friend WithEvents CbV10 As ComboBox
    Friend WithEvents txtVh As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BtnHlpHC As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents CbHC As ComboBox
    Friend WithEvents TxtPhi2 As TextBox
    Friend WithEvents Rbtnphi2Eval As RadioButton
    Friend WithEvents Rbtnphi2Connu As RadioButton
    Friend WithEvents TxtPhi3 As TextBox
    Friend WithEvents Cbbeta3 As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents RbtnGuidageFlasqueDB As RadioButton
    Friend WithEvents Tb5 As TabPage
    Friend WithEvents Label14 As Label
    Friend WithEvents CbFatigue As ComboBox
    Friend WithEvents Tb0 As TabPage
    Friend WithEvents Label30 As Label
    Friend WithEvents Pb1 As PictureBox
    Friend WithEvents CbType As ComboBox
    Friend WithEvents Label41 As Label
    ''' <summary>
    ''' Grid columns keep this declared order unless their DisplayIndex is changed. Reading or
    ''' writing cells by column index depends on it, so inserting or moving a column shifts every
    ''' index after it.
    ''' </summary>
    Friend WithEvents C1 As DataGridViewTextBoxColumn
    Friend WithEvents C2 As DataGridViewTextBoxColumn
    Friend WithEvents C3 As DataGridViewTextBoxColumn
    Friend WithEvents C4 As DataGridViewTextBoxColumn
    Friend WithEvents C5 As DataGridViewTextBoxColumn
    Friend WithEvents C6 As DataGridViewTextBoxColumn
    Friend WithEvents C7 As DataGridViewTextBoxColumn
    Friend WithEvents C8 As DataGridViewTextBoxColumn
    Friend WithEvents C9 As DataGridViewTextBoxColumn
    Friend WithEvents C10 As DataGridViewTextBoxColumn
    Friend WithEvents C11 As DataGridViewTextBoxColumn
    Friend WithEvents C12 As DataGridViewTextBoxColumn
    Friend WithEvents C13 As DataGridViewTextBoxColumn
    Friend WithEvents C14 As DataGridViewTextBoxColumn
    Friend WithEvents C15 As DataGridViewTextBoxColumn
    Friend WithEvents Cblin13 As ComboBox
    Friend WithEvents txtLappui As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnHlpFatigue As Button
    Friend WithEvents BtnHlpCrabe As Button

    ' Tableau des coefficients de couplages associés au tableau des fixations d'efforts rampants
    Dim Couplage_Fixation() As Integer
    ' Tableau de la valeur des salissures
    Dim ej() As Double
    ' variable stockant la note de calculs
    Dim Note_de_Calcul As String
End Class
