<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPanne
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These declarations are maintained by the Windows Forms Designer, which rewrites this part of
    ''' the class when the form is edited, so hand edits here can be lost. Rename or remove controls
    ''' through the designer so that every reference to them is updated as well.
    ''' </summary>
    Friend WithEvents BtnZero As System.Windows.Forms.Button
    ''' <summary>
    ''' Being Friend and WithEvents, these fields can be reached from any code in the same assembly.
    ''' Assigning a different control to one moves every handler bound through a Handles clause from
    ''' the old control to the new one, and assigning Nothing unhooks them.
    ''' </summary>
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is a Boolean, but if ThreeState is turned on, CheckState can also be Indeterminate,
    ''' and Checked then reports True.
    ''' </summary>
    Friend WithEvents ChkbAltitude As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen. With an editable drop-down style, Text can also
    ''' hold a value that matches no item, so code reading this box cannot assume a valid selection.
    ''' </summary>
    Friend WithEvents CbPente As System.Windows.Forms.ComboBox
    Friend WithEvents LblVentDepUnite As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is a String that is empty when nothing has been typed. Any numeric use of this or the
    ''' other text boxes needs a conversion that copes with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents TxtVdep As System.Windows.Forms.TextBox
    Friend WithEvents LblVentDep As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextGautre As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CBacier As System.Windows.Forms.ComboBox
    Friend WithEvents CBlierne As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Textaxe As System.Windows.Forms.TextBox
    Friend WithEvents TextL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Items keep the order in which they were added unless Sorted is set, so code that maps
    ''' SelectedIndex to a value depends on that order.
    ''' </summary>
    Friend WithEvents CBappui As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblAutreQUnite As System.Windows.Forms.Label
    Friend WithEvents LblNeigeCarUnite As System.Windows.Forms.Label
    Friend WithEvents LblVentSurpUnite As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextPente As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ As System.Windows.Forms.TextBox
    Friend WithEvents TxtVsurp As System.Windows.Forms.TextBox
    Friend WithEvents TxtSn As System.Windows.Forms.TextBox
    Friend WithEvents TextPlaf As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblVentSurp As System.Windows.Forms.Label
    Friend WithEvents LblAutreQ As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextCouv As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A single ToolTip component supplies the hover text for every control it has been given text
    ''' for. Replacing this instance drops all of those texts at once.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Click is raised by a mouse click, by keyboard activation and by PerformClick alike, so a
    ''' handler here runs for each of these.
    ''' </summary>
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents LblNeigeAccUnite As System.Windows.Forms.Label
    Friend WithEvents TxtsnA As System.Windows.Forms.TextBox
    Friend WithEvents LblNeigeCar As System.Windows.Forms.Label
    ''' <summary>
    ''' A disabled Button raises no Click event, so toggling Enabled is enough to block whatever its
    ''' handlers start.
    ''' </summary>
    Friend WithEvents BtnRigiditeTole As System.Windows.Forms.Button
    ''' <summary>
    ''' Unchecking raises CheckedChanged just as checking does, so any handler of it sees both
    ''' transitions.
    ''' </summary>
    Friend WithEvents ChkbFauxPlafProjete As System.Windows.Forms.CheckBox
    Friend WithEvents ChkbGautreProjete As System.Windows.Forms.CheckBox

End Class
