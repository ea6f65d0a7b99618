Imports Calculette_Metal.My.Resources
Imports System.IO.File
Imports System.Math
Imports Editeur
Imports System.IO.Compression
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPiedEnc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form holds the base calculation inputs and results on tab pages under TC1. Every field
    ''' is Friend, so any code in the same assembly can read or change these controls, not only this
    ''' form. WithEvents lets methods attach to a field's events through Handles. Assigning a new
    ''' control to such a field detaches those handlers from the old control and attaches them to
    ''' the new one.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Textex As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Textm As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextLc As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    ''' <summary>
    ''' If these two radio buttons share a parent container, Windows Forms keeps exactly one of them
    ''' checked. Checking one clears the other without any code.
    ''' </summary>
    Friend WithEvents RbtnRigiditeAutreCas As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRigiditeContrevente As System.Windows.Forms.RadioButton
    Friend WithEvents TbResult3 As System.Windows.Forms.TabPage
    Friend WithEvents lblGbeche As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents lblGpoteau As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents lblProfilBeche As System.Windows.Forms.Label
    Friend WithEvents chkbautobeche As System.Windows.Forms.CheckBox
    Friend WithEvents ChkbAutoPlatine As System.Windows.Forms.CheckBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents BtnNotedeCalcul As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label

    ''' <summary>
    ''' At class level, Dim declares private fields. Both start at 0 until assigned and keep their
    ''' value for as long as this form instance lives, across repeated calculations.
    ''' </summary>
    Dim Mod_Prof As Integer
    Dim type_prof As Integer


End Class
