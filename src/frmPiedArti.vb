<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPiedArti
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control field in this region is declared WithEvents, so any method of the class whose
    ''' Handles clause names one is wired to it; assigning another control to the field detaches
    ''' those handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TbResult2 As System.Windows.Forms.TabPage
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets code elsewhere in the same assembly read these labels or set their Text
    ''' directly, not only code inside this form.
    ''' </summary>
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents lblnfEd2 As System.Windows.Forms.Label
    Friend WithEvents LblAme As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents lblNtfRd As System.Windows.Forms.Label
    Friend WithEvents lblnfEd1 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lblMnPlRd As System.Windows.Forms.Label
    Friend WithEvents lblMnEd As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents lblVed2 As System.Windows.Forms.Label
    Friend WithEvents lblVnplRd As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents lblVed1 As System.Windows.Forms.Label
    Friend WithEvents lblPress As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    ''' <summary>
    ''' Eleven picture boxes share the Pb prefix and are numbered Pb1 to Pb11. The order of
    ''' declaration here has no effect on layout, which comes from the position and parent each
    ''' control is given when it is created.
    ''' </summary>
    Friend WithEvents Pb1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' An ErrorProvider is a component rather than a visible control. It shows its icon beside
    ''' whichever control it is given an error message for through SetError.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Pb6 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb11 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb10 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb9 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb8 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 while no item is selected, so code that reads this
    ''' combo or CbfyPlatine must cope with that case.
    ''' </summary>
    Friend WithEvents CbnbTige As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, including changes made from code, so
    ''' handlers on these check boxes can also run while the form is being set up.
    ''' </summary>
    Friend WithEvents ChkbAvertiss As System.Windows.Forms.CheckBox
    Friend WithEvents ChkbAutoTige As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CbfyPlatine As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Controls on a tab page that is not currently selected still exist, and their values can be
    ''' set before the user opens that page.
    ''' </summary>
    Friend WithEvents TbResult3 As System.Windows.Forms.TabPage
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblGbeche As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents lblGpoteau As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents LblRig1 As System.Windows.Forms.Label
    Friend WithEvents PbRig2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblRig5 As System.Windows.Forms.Label
    Friend WithEvents PbRig1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblRig7 As System.Windows.Forms.Label
    Friend WithEvents LblRig6 As System.Windows.Forms.Label
    Friend WithEvents LblRig3 As System.Windows.Forms.Label
    Friend WithEvents LblRig4 As System.Windows.Forms.Label
    Friend WithEvents LblRig2 As System.Windows.Forms.Label
    Friend WithEvents ChkbAutoBeche As System.Windows.Forms.CheckBox
    Friend WithEvents lblProfilBeche As System.Windows.Forms.Label
    Friend WithEvents ChkbAutoPlatine As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Button raises Click both when it is pressed and when PerformClick is called on it, so any
    ''' Handles clause on this field runs in both cases.
    ''' </summary>
    Friend WithEvents btnNotedeCalcul As System.Windows.Forms.Button
    Friend WithEvents LblPlatine As System.Windows.Forms.Label
#End Region
    ''' <summary>
    ''' These two fields are declared with Dim at class level, which makes them Private to the form.
    ''' They hold 0 until some code assigns them.
    ''' </summary>
    Dim Mod_Prof As Integer
    Dim type_prof As Integer

End Class
