''' <summary>
''' The form collects four numeric inputs (thickness, span, purlin spacing and rib height) and
''' displays a shear stiffness result computed by another module. On load, all four values are
''' zeroed and written to the text boxes, and the result label is cleared. Each text box selects its
''' whole content on entry or click and sends keystrokes through a shared keypress filter. The
''' calculate button clears the label and parses the four boxes, then calls the stiffness routine
''' only if parsing succeeded. A Boolean flag carries success or failure through both steps. Closing
''' the form makes the menu form visible again.
''' </summary>
Public Class frmS_tole
    Private Sub frmS_tole_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This runs for every close reason, because e is never inspected and the close is never
        ' cancelled.
        My.Forms.frmMenu.Visible = True
    End Sub
    Private Sub frmS_tole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-Déclaration et Dimensionnement des variables
        Dim t As Double     'Epaisseur de la tôle.
        Dim Broof As Double     'Portée de la panne.
        Dim s As Double     'Distance entre pannes.
        Dim hw As Double    'Hauteur de nervure.

        '-Initialisation des variables
        Initialisation(t, Broof, s, hw)
        '-Affichage des données par défaut
        Affichage(t, Broof, s, hw)
    End Sub
    Private Sub Text_t_Enter(sender As Object, e As EventArgs) Handles Text_t.Enter, Text_t.Click
        ' Selecting all the text lets the first keystroke overwrite the default value. The other
        ' three boxes repeat the same pattern.
        Text_t.SelectionStart = 0
        Text_t.SelectionLength = Text_t.Text.Length
    End Sub
    Private Sub Text_t_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_t.KeyPress
        General.Gestion_Keypress(e, Text_t, True, False)
    End Sub
    Private Sub Text_s_Enter(sender As Object, e As EventArgs) Handles Text_S.Enter, Text_S.Click
        Text_S.SelectionStart = 0
        Text_S.SelectionLength = Text_S.Text.Length
    End Sub
    Private Sub Text_s_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_S.KeyPress
        General.Gestion_Keypress(e, Text_S, True, False)
    End Sub
    Private Sub Texthw_Enter(sender As Object, e As EventArgs) Handles Texthw.Enter, Texthw.Click
        Texthw.SelectionStart = 0
        Texthw.SelectionLength = Texthw.Text.Length
    End Sub
    Private Sub Texthw_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Texthw.KeyPress
        General.Gestion_Keypress(e, Texthw, True, False)
    End Sub
    Private Sub Textbroof_Enter(sender As Object, e As EventArgs) Handles TextBroof.Enter, TextBroof.Click
        TextBroof.SelectionStart = 0
        TextBroof.SelectionLength = TextBroof.Text.Length
    End Sub
    Private Sub Textbroof_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBroof.KeyPress
        General.Gestion_Keypress(e, TextBroof, True, False)
    End Sub
    Private Sub Initialisation(ByRef t As Double, ByRef Broof As Double, ByRef s As Double, ByRef hw As Double)
        t = 0.0
        Broof = 0.0
        s = 0.0
        hw = 0.0
    End Sub
    Private Sub Affichage(ByVal t As Double, ByVal Broof As Double, ByVal s As Double, ByVal hw As Double)
        ' With the pattern #,##0.0, zero shows as 0.0 and 1234.56 shows as 1,234.6, using the
        ' current culture's separators.
        Text_t.Text = t.ToString("#,##0.0")
        TextBroof.Text = Broof.ToString("#,##0.0")
        Text_S.Text = s.ToString("#,##0.0")
        Texthw.Text = hw.ToString("#,##0.0")
        lblS.Text = String.Empty
    End Sub
    Private Sub Lecture(ByRef t As Double, ByRef Broof As Double, ByRef s As Double, ByRef hw As Double, ByRef Verif As Boolean)
        '-Lecture et conversion des données.
        '-Gère les erreurs de saisie.
        Try
            ' CDbl parses with the current culture. If a later box fails to parse, the earlier
            ' parameters already hold their new values, and only Verif tells the caller to ignore
            ' them.
            t = CDbl(Text_t.Text)
            Broof = CDbl(TextBroof.Text)
            s = CDbl(Text_S.Text)
            hw = CDbl(Texthw.Text)
        Catch ex As Exception
            MessageBox.Show("Erreur de lecture de données." & System.Environment.NewLine &
                            "Exception: " & System.Environment.NewLine &
                             ex.Message & System.Environment.NewLine &
                             ex.StackTrace,
                            "Calculette Métal - module Rigidité Cisaillement : module Lecture",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            ' Verif is only ever cleared here and never set to True, so the caller must start it
            ' at True.
            Verif = False
        End Try
    End Sub
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        '-Déclaration et Dimensionnement des variables.
        Dim t As Double     'Epaisseur de la tôle.
        Dim Broof As Double     'Portée de la panne.
        Dim s As Double     'Distance entre pannes.
        Dim hw As Double    'Hauteur de nervure.
        Dim Verif As Boolean = True

        '-Lecture des variables saisies.
        '-vérifie que les données sont valides.
        lblS.Text = String.Empty
        ' Because lblS was cleared just before this call, an early exit after a bad read leaves no
        ' stale result on screen.
        Lecture(t, Broof, s, hw, Verif)
        If Not Verif Then Exit Sub
        Dim S_tole As Double    'Rigidité en cisaillement.

        ' The displayed value is S_tole divided by 1000 with the pattern #,#00.000, so 12345.6
        ' shows as 12.346 and 5000 shows as 05.000.
        EC3.Rigidite_cisaillement(t, Broof, s, hw, S_tole, Verif)
        ' When EC3 clears Verif, lblS stays empty.
        If Not Verif Then Exit Sub
        '-Affichage du résultat.
        lblS.Text = (S_tole / 1000.0).ToString("#,#00.000")
    End Sub
End Class
