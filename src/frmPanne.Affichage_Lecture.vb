' Runs a Windows Forms input screen for the load, profile, span and slope data held in Pan. Each
' text box selects all of its text on entry and passes its key presses to Gestion_Keypress. Load
' fixes the checkbox layout and then calls Affichage_Initial to reset every control. Affichage and
' Lecture are the two directions of one mapping between Pan and the controls, so a value written
' by one must be decoded the same way by the other: slope is stored in radians and shown as a
' percent, and Appui 2 to 4 is shown as index 0 to 2. The CheckedChanged and SelectedIndexChanged
' handlers show or hide dependent fields and keep the paired checkboxes exclusive. These handlers
' also fire when Affichage sets those controls in code.
Partial Public Class frmPanne
    Inherits System.Windows.Forms.Form

#Region "Evènements masques de saisie"
    ''' <summary>
    ''' Both Enter and Click select the whole text, so a value typed after focusing or clicking
    ''' replaces the old one instead of being inserted into it. Every text box in this region
    ''' repeats this pair of handlers.
    ''' </summary>
    Private Sub TextCouv_Enter(sender As Object, e As System.EventArgs) Handles TextCouv.Enter, TextCouv.Click
        TextCouv.SelectionStart = 0
        TextCouv.SelectionLength = TextCouv.Text.Length
    End Sub

    ''' <summary>
    ''' Each KeyPress handler forwards the key event and its own text box to Gestion_Keypress, which
    ''' can act on e before the character reaches the box. Only the two Boolean flags differ from
    ''' one box to the next.
    ''' </summary>
    Private Sub TextCouv_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextCouv.KeyPress
        Call Gestion_Keypress(e, Me.TextCouv, True, False)
    End Sub
    Private Sub TextPlaf_Enter(sender As Object, e As System.EventArgs) Handles TextPlaf.Enter, TextPlaf.Click
        TextPlaf.SelectionStart = 0
        TextPlaf.SelectionLength = TextPlaf.Text.Length
    End Sub
    Private Sub TextPlaf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextPlaf.KeyPress
        Call Gestion_Keypress(e, Me.TextPlaf, True, False)
    End Sub
    Private Sub TextGautre_Enter(sender As Object, e As System.EventArgs) Handles TextGautre.Enter, TextGautre.Click
        TextGautre.SelectionStart = 0
        TextGautre.SelectionLength = TextGautre.Text.Length
    End Sub

    Private Sub TextGautre_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextGautre.KeyPress
        Call Gestion_Keypress(e, Me.TextGautre, True, False)
    End Sub

    Private Sub Textsn_Enter(sender As Object, e As System.EventArgs) Handles TxtSn.Enter, TxtSn.Click
        TxtSn.SelectionStart = 0
        TxtSn.SelectionLength = TxtSn.Text.Length
    End Sub

    Private Sub Textsn_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSn.KeyPress
        Call Gestion_Keypress(e, Me.TxtSn, True, False)
    End Sub
    Private Sub Textsna_Enter(sender As Object, e As System.EventArgs) Handles TxtsnA.Enter, TxtsnA.Click
        TxtsnA.SelectionStart = 0
        TxtsnA.SelectionLength = TxtsnA.Text.Length
    End Sub

    Private Sub Textsna_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtsnA.KeyPress
        Call Gestion_Keypress(e, Me.TxtsnA, True, False)
    End Sub
    Private Sub TextVsurp_Enter(sender As Object, e As System.EventArgs) Handles TxtVsurp.Enter, TxtVsurp.Click
        TxtVsurp.SelectionStart = 0
        TxtVsurp.SelectionLength = TxtVsurp.Text.Length
    End Sub

    ''' <summary>
    ''' This handler is wired to TxtVsurp, not to a box named after it. It is the only KeyPress call
    ''' in the region that passes False as the first flag; every other box passes True then False.
    ''' </summary>
    Private Sub TextVent_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVsurp.KeyPress
        Call Gestion_Keypress(e, Me.TxtVsurp, False, False)
    End Sub

    Private Sub TextVdep_Enter(sender As Object, e As System.EventArgs) Handles TxtVdep.Enter, TxtVdep.Click
        TxtVdep.SelectionStart = 0
        TxtVdep.SelectionLength = TxtVdep.Text.Length
    End Sub

    Private Sub TextVdep_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVdep.KeyPress
        Call Gestion_Keypress(e, Me.TxtVdep, True, False)
    End Sub
    Private Sub TextQ_Enter(sender As Object, e As System.EventArgs) Handles TxtQ.Enter, TxtQ.Click
        TxtQ.SelectionStart = 0
        TxtQ.SelectionLength = TxtQ.Text.Length
    End Sub

    Private Sub TextQ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtQ.KeyPress
        Call Gestion_Keypress(e, Me.TxtQ, True, False)
    End Sub
    Private Sub Textpsi0Q_Enter(sender As Object, e As System.EventArgs) Handles TxtPsi0Q.Enter, TxtPsi0Q.Click
        TxtPsi0Q.SelectionStart = 0
        TxtPsi0Q.SelectionLength = TxtPsi0Q.Text.Length
    End Sub

    Private Sub Textpsi0_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPsi0Q.KeyPress
        Call Gestion_Keypress(e, Me.TxtPsi0Q, True, False)
    End Sub
    Private Sub Textpsi2Q_Enter(sender As Object, e As System.EventArgs) Handles TxtPsi2Q.Enter, TxtPsi2Q.Click
        TxtPsi2Q.SelectionStart = 0
        TxtPsi2Q.SelectionLength = TxtPsi2Q.Text.Length
    End Sub

    Private Sub Textpsi2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPsi2Q.KeyPress
        Call Gestion_Keypress(e, Me.TxtPsi2Q, True, False)
    End Sub

    Private Sub TextPente_Enter(sender As Object, e As System.EventArgs) Handles TextPente.Enter, TextPente.Click
        TextPente.SelectionStart = 0
        TextPente.SelectionLength = TextPente.Text.Length
    End Sub

    Private Sub TextPente_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextPente.KeyPress
        Call Gestion_Keypress(e, Me.TextPente, True, False)
    End Sub

    ''' <summary>
    ''' The two projection checkboxes are visible only when the typed slope is at least 1e-5. For
    ''' example, "0" or any negative value hides both, while "2.5" shows both. Text that does not
    ''' parse, such as an empty box or a lone "-", leaves visibility as it was. The test uses the
    ''' raw number in whatever unit CbPente selects.
    ''' </summary>
    Private Sub TextPente_TextChanged(sender As Object, e As EventArgs) Handles TextPente.TextChanged
        Dim Nombre As Double
        If Double.TryParse(Me.TextPente.Text, Nombre) Then
            If Nombre < 1 * 10 ^ -5 Then
                ' Hiding the boxes does not untick them, and Lecture reads Checked whether or not
                ' they are visible.
                ChkbGautreProjete.Visible = False
                ChkbFauxPlafProjete.Visible = False
            Else
                ChkbGautreProjete.Visible = True
                ChkbFauxPlafProjete.Visible = True
            End If

        End If


    End Sub
    Private Sub Textl_Enter(sender As Object, e As System.EventArgs) Handles TextL.Enter, TextL.Click
        TextL.SelectionStart = 0
        TextL.SelectionLength = TextL.Text.Length
    End Sub

    Private Sub Textl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextL.KeyPress
        Call Gestion_Keypress(e, Me.TextL, True, False)
    End Sub
    Private Sub Textaxe_Enter(sender As Object, e As System.EventArgs) Handles Textaxe.Enter, Textaxe.Click

        Textaxe.SelectionStart = 0
        Textaxe.SelectionLength = Textaxe.Text.Length
    End Sub

    Private Sub Textaxe_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Textaxe.KeyPress
        Call Gestion_Keypress(e, Me.Textaxe, True, False)
    End Sub
    Private Sub TextS_tole_Enter(sender As Object, e As EventArgs) Handles TxtS_tole.Click

        TxtS_tole.SelectionStart = 0
        TxtS_tole.SelectionLength = TxtS_tole.Text.Length
    End Sub

    Private Sub TextS_tole_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtS_tole.KeyPress
        Call Gestion_Keypress(e, TxtS_tole, True, False)
    End Sub
    Private Sub TextMcr_Enter(sender As Object, e As EventArgs) Handles TxtMcr.Enter, TxtMcr.Click
        TxtMcr.SelectionStart = 0
        TxtMcr.SelectionLength = TxtMcr.Text.Length
    End Sub

    Private Sub TextMcr_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMcr.KeyPress
        Call Gestion_Keypress(e, TxtMcr, True, False)
    End Sub

#End Region

    ''' <summary>
    ''' Dispose is called from the closing event itself, so every close, including the window's
    ''' close button, releases the form and its controls.
    ''' </summary>
    Private Sub frmPanne_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Caption alignment and left positions are set in code, placing each caption to the left of
    ''' its box, before any values are loaded. Affichage_Initial then resets values but does not
    ''' touch this layout.
    ''' </summary>
    Private Sub frmPanne_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ChkbFauxPlafProjete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ChkbFauxPlafProjete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ChkbFauxPlafProjete.Left = 15
        ChkbGautreProjete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ChkbGautreProjete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        ChkbGautreProjete.Left = 8

        Call Affichage_Initial()

    End Sub

    ''' <summary>
    ''' Resets every input to empty or to a default, and hides the optional groups for snow, wind,
    ''' other variable load, sheeting stiffness and Mcr. Profile family, height and steel grade are
    ''' not cleared; they are taken from Pan.Prof, so Pan must already hold a Mod_Prof of at least 1
    ''' when this runs.
    ''' </summary>
    Private Sub Affichage_Initial()
        Dim Idx As Integer
        With Pan
            Me.TextCouv.Text = String.Empty
            Me.TextPlaf.Text = String.Empty
            Me.TextGautre.Text = String.Empty
            Me.ChkbFauxPlafProjete.Checked = False
            Me.ChkbGautreProjete.Checked = False

            Me.ChkbNeige.Checked = False
            Me.ChkbAltitude.Visible = False
            Me.ChkbAltitude.Checked = False
            LblNeigeCar.Visible = False
            TxtSn.Visible = False
            Me.LblNeigeCarUnite.Visible = False
            Me.LblNeigeAcc.Visible = False
            Me.TxtsnA.Visible = False
            Me.LblNeigeAccUnite.Visible = False
            Me.TxtSn.Text = String.Empty
            Me.TxtsnA.Text = String.Empty

            Me.ChkbVent.Checked = False

            Me.LblVentDep.Visible = False
            Me.TxtVdep.Visible = False
            Me.LblVentDepUnite.Visible = False
            Me.LblVentSurp.Visible = False
            Me.TxtVsurp.Visible = False
            Me.LblVentSurpUnite.Visible = False
            Me.BtnHlpVent.Visible = False
            Me.TxtVsurp.Text = String.Empty
            Me.TxtVdep.Text = String.Empty


            Me.ChkbToitureH.Checked = False
            Me.ChkbAutreToiture.Visible = False
            Me.ChkbEtancheite.Visible = False
            Me.ChkbAutreToiture.Checked = False


            Me.LblAutreQ.Visible = False
            Me.TxtQ.Visible = False
            Me.LblAutreQUnite.Visible = False
            Me.BtnHlpQautrePrecision.Visible = False
            Me.lblPsi0Q.Visible = False
            Me.TxtPsi0Q.Visible = False
            Me.LblPsi2Q.Visible = False
            Me.TxtPsi2Q.Visible = False
            Me.TxtQ.Text = String.Empty
            Me.TxtPsi0Q.Text = String.Empty
            Me.TxtPsi2Q.Text = String.Empty

            ' Mod_Prof is one-based while combo items are zero-based, hence the -1. For example,
            ' Mod_Prof 2 shows item 1.
            Me.CBMod.Text = CBMod.Items.Item(.Prof.Mod_Prof - 1).ToString

            ' The height list is rebuilt for the family. Mod_Prof 1 gives 21 heights from 80 to
            ' 600, and Mod_Prof 2 gives 18, stepping by 30 between 240 and 360. Any other value
            ' leaves the list empty. The same two arrays appear again in Affichage and
            ' CBMod_SelectedIndexChanged and must stay identical.
            CBDim.Items.Clear()
            Select Case .Prof.Mod_Prof
                Case 1
                    Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 380, 400, 450, 500, 550, 600}
                    For Idx = 0 To a.GetUpperBound(0)
                        CBDim.Items.Add(CStr(a(Idx)))
                    Next
                Case 2
                    Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                    For Idx = 0 To a.GetUpperBound(0)
                        CBDim.Items.Add(CStr(a(Idx)))
                    Next
            End Select

            ' The "#0" format yields plain integer text, so 160 becomes "160". That matches the
            ' item strings built with CStr.
            CBDim.Text = .Prof.type_prof.ToString("#0")

            ' Only 235 and 275 map to an index; any other fy leaves the CBacier selection as it
            ' was. Lecture maps index -1 or 0 back to 235 and index 1 to 275.
            Select Case .Prof.fy
                Case 235
                    CBacier.SelectedIndex = 0
                Case 275
                    CBacier.SelectedIndex = 1
            End Select

            Me.txtNomPanne.Text = String.Empty
            Me.TextL.Text = String.Empty
            Me.Textaxe.Text = String.Empty

            ' Index 0 means two supports, because Lecture maps it to Appui 2. The slope unit
            ' defaults to percent and the lierne count to none.
            Me.CBappui.SelectedIndex = 0
            Me.TextPente.Text = String.Empty
            Me.CbPente.SelectedIndex = 0
            Me.CBlierne.SelectedIndex = 0
            Me.chkbLierneDeversement.Visible = False
            Me.chkbLierneDeversement.Checked = False
            ' Checking a radio button raises its CheckedChanged handler only when the value
            ' actually changes. The explicit hides that follow therefore still apply when the
            ' button was already checked and no event fires.
            RbtnCouvert3app.Checked = True


            Me.RbtnDeversOk.Checked = True

            LblS_tole.Visible = False
            TxtS_tole.Visible = False
            LblS_toleUnite.Visible = False

            Me.RbtnMcrProg.Checked = True
            Me.LblMcr.Visible = False
            Me.TxtMcr.Visible = False
            Me.LblMcrUnite.Visible = False

        End With
    End Sub

    ''' <summary>
    ''' Copies Pan into the controls, as the inverse of Lecture. Numbers use "##0.00", which gives
    ''' at least one integer digit and two decimals, so 1.5 becomes "1.50" and 0.25 becomes "0.25".
    ''' For the sheeting, Mcr, lierne and slope controls, the handlers in this class then adjust
    ''' visibility as the values are set.
    ''' </summary>
    Private Sub Affichage()
        With Pan
            Me.TextCouv.Text = .Chge.Couv.ToString("##0.00")
            Me.TextPlaf.Text = .Chge.Plaf.ToString("##0.00")

            If .Chge.plafProjete = True Then
                Me.ChkbFauxPlafProjete.Checked = True
            Else
                Me.ChkbFauxPlafProjete.Checked = False

            End If

            Me.TextGautre.Text = .Chge.Gautre.ToString("##0.00")

            If .Chge.GautreProjete = True Then
                Me.ChkbGautreProjete.Checked = True
            Else
                Me.ChkbGautreProjete.Checked = False

            End If

            ' The snow text boxes are filled only when SnOK is set; otherwise they keep what they
            ' held, such as the blanks left by Affichage_Initial. The threshold of 1000 pairs with
            ' Lecture storing 1500 or 0: 1500 ticks the altitude box and 0 leaves it unticked.
            If .Chge.SnOK Then
                Me.ChkbNeige.Checked = True
                If .Chge.Altitude > 1000 Then
                    Me.ChkbAltitude.Checked = True
                Else
                    Me.ChkbAltitude.Checked = False
                End If

                Me.TxtSn.Text = .Chge.Sn_s.ToString("##0.00")
                Me.TxtsnA.Text = .Chge.Sna_s.ToString("##0.00")
            Else
                Me.ChkbNeige.Checked = False
            End If

            ' The wind text boxes follow the same rule as snow and are filled only when W_OK is
            ' set.
            If .Chge.W_OK Then
                Me.ChkbVent.Checked = True
                Me.TxtVsurp.Text = .Chge.Wsurp.ToString("##0.00")
                Me.TxtVdep.Text = .Chge.Wdep.ToString("##0.00")
            Else
                Me.ChkbVent.Checked = False
            End If

            ' Entretien 1 ticks the waterproofing box and 2 ticks the other-roof box, and their
            ' handlers untick the partner box. Any other non-zero value ticks ChkbToitureH but
            ' neither sub-box.
            If .Entretien = 0 Then
                Me.ChkbToitureH.Checked = False

            Else
                Me.ChkbToitureH.Checked = True

                Select Case .Entretien
                    Case 1
                        Me.ChkbEtancheite.Checked = True

                    Case 2
                        Me.ChkbAutreToiture.Checked = True

                End Select
            End If

            If .Chge.Q_autre Then
                Me.ChkbAutreChargeVariable.Checked = True
                Me.TxtQ.Text = .Chge.Q_s.ToString("##0.00")
                ' The ψ coefficients use "#0.00", so 0.7 is shown as "0.70".
                Me.TxtPsi0Q.Text = .Chge.ψ0q.ToString("#0.00")
                Me.TxtPsi2Q.Text = .Chge.ψ2Q.ToString("#0.00")
            Else
                Me.ChkbAutreChargeVariable.Checked = False

            End If

            ' Setting CBMod.Text can raise CBMod_SelectedIndexChanged, which rebuilds CBDim. The
            ' rebuild here runs regardless, so the list matches Mod_Prof even when the index did
            ' not change.
            Me.CBMod.Text = CBMod.Items.Item(.Prof.Mod_Prof - 1).ToString

            CBDim.Items.Clear()
            Select Case .Prof.Mod_Prof
                Case 1
                    Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 380, 400, 450, 500, 550, 600}
                    For idx = 0 To a.GetUpperBound(0)
                        CBDim.Items.Add(CStr(a(idx)))
                    Next
                Case 2
                    Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                    For idx = 0 To a.GetUpperBound(0)
                        CBDim.Items.Add(CStr(a(idx)))
                    Next
            End Select

            CBDim.Text = .Prof.type_prof.ToString("#0")

            Select Case .Prof.fy
                Case 235
                    CBacier.SelectedIndex = 0
                Case 275
                    CBacier.SelectedIndex = 1
            End Select

            Me.txtNomPanne.Text = .Nom
            Me.TextL.Text = .L.ToString("##0.00")
            Me.Textaxe.Text = .Axe.ToString("##0.00")
            ' Appui 2, 3 or 4 becomes index 0, 1 or 2, reversing Lecture's mapping. Appui must
            ' therefore lie between 2 and 4.
            Me.CBappui.SelectedIndex = .Appui - 2
            ' Pente is stored in radians and shown as a percent through tan × 100. CbPente is
            ' forced to percent to match, whatever unit was used on entry. For example, 5° was
            ' stored as 0.08727 rad and is now shown as "8.75".
            Me.TextPente.Text = (Math.Tan(.Pente) * 100).ToString("#0.00")
            Me.CbPente.SelectedIndex = 0
            ' lierne holds 0 to 2 and is used directly as the index. Setting the index raises
            ' CBlierne_SelectedIndexChanged, which shows or hides the lierne checkbox.
            Me.CBlierne.SelectedIndex = .lierne
            Select Case .lierne_devers
                Case False
                    Me.chkbLierneDeversement.Checked = False
                Case True
                    Me.chkbLierneDeversement.Checked = True
            End Select

            ' The exact Double literals 1.0, 1.25 and 1.14 are the same ones Lecture assigns, so a
            ' round trip matches. Any other value leaves all three radio buttons as they were.
            Select Case .Couv_Iso
                Case 1.0
                    Me.RbtnCouvertIso.Checked = True
                Case 1.25
                    Me.RbtnCouvert3app.Checked = True
                Case 1.14
                    Me.RbtnCouvert4app.Checked = True
            End Select

            ' Couv_devers False is the rigid-sheeting case. S_Tole uses "#,##0.0", whose group
            ' separator follows the current culture. Checking RbtnDeversSrigid raises its handler,
            ' which also shows the label, the unit and the stiffness button.
            Select Case .Couv_devers
                Case False
                    Me.RbtnDeversSrigid.Checked = True
                    TxtS_tole.Visible = True
                    TxtS_tole.Text = .S_Tole.ToString("#,##0.0")
                Case True
                    Me.RbtnDeversOk.Checked = True
                    TxtS_tole.Visible = False
            End Select

            ' Mcr_Choix 1 selects the program value and 2 the typed value. TxtMcr is filled only
            ' for 2, and checking RbtnMcrLtBeam makes it visible through its handler.
            Select Case .Mcr_Choix
                Case 1
                    Me.RbtnMcrProg.Checked = True
                Case 2
                    Me.RbtnMcrLtBeam.Checked = True
                    Me.TxtMcr.Text = .Mcr.ToString("##0.00")
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Reads every control back into Pan, checking each numeric text box with gestionderreur before
    ''' converting it with CDbl. Verif is only ever set to False here, so the caller must set it to
    ''' True before the call and test it afterwards. Each failing field adds one line to Message and
    ''' keeps its previous Pan value, while fields that pass are still written.
    ''' </summary>
    Private Sub Lecture(ByRef Verif As Boolean)
        ' Pt_Lu holds the slope in the unit the user typed until it is converted. If the slope
        ' text fails it stays at 0, and Pente then becomes 0.
        Dim Pt_Lu As Double
        Dim Message As String = String.Empty

        Try

            With Pan

                ' CDbl is reached only when gestionderreur accepts the text. The last flag is True
                ' for the roof load, TxtSn, both ψ coefficients, span, spacing, slope, stiffness
                ' and Mcr, and False for the other boxes.
                If gestionderreur(EP1, Me.TextCouv, True, False, True) Then
                    .Chge.Couv = CDbl(Me.TextCouv.Text)
                Else
                    Message = Message + "Défaut de lecture : Charge Couverture" + Environment.NewLine
                    Verif = False
                End If
                If gestionderreur(EP1, Me.TextPlaf, True, False, False) Then
                    .Chge.Plaf = CDbl(Me.TextPlaf.Text)
                Else
                    Message = Message + "Défaut de lecture : Charge faux-plafond" + Environment.NewLine
                    Verif = False
                End If

                ' The projection flags are taken from Checked even when TextPente_TextChanged has
                ' hidden the boxes.
                If Me.ChkbFauxPlafProjete.Checked = True Then
                    .Chge.plafProjete = True
                Else
                    .Chge.plafProjete = False
                End If

                If gestionderreur(EP1, Me.TextGautre, True, False, False) Then
                    .Chge.Gautre = CDbl(Me.TextGautre.Text)
                Else
                    Message = Message + "Défaut de lecture : charge Autre" + Environment.NewLine
                    Verif = False
                End If

                If Me.ChkbGautreProjete.Checked = True Then
                    .Chge.GautreProjete = True
                Else
                    .Chge.GautreProjete = False
                End If


                ' With snow unticked, every snow field in Pan is set to zero so earlier values do
                ' not persist. The wind and other-variable-load blocks follow the same pattern.
                If Me.ChkbNeige.Checked Then
                    .Chge.SnOK = True
                    If Me.ChkbAltitude.Checked Then
                        ' Altitude is stored as 1500 or 0 only, and Affichage tests it against
                        ' 1000.
                        .Chge.Altitude = 1500
                    Else
                        .Chge.Altitude = 0
                    End If
                    If gestionderreur(EP1, Me.TxtSn, True, False, True) Then
                        .Chge.Sn_s = CDbl(Me.TxtSn.Text)
                    Else
                        Message = Message + "Défaut de lecture : Charge Neige caractéristique" + Environment.NewLine
                        Verif = False
                    End If
                    If gestionderreur(EP1, Me.TxtsnA, True, False, False) Then
                        .Chge.Sna_s = CDbl(Me.TxtsnA.Text)
                    Else
                        Message = Message + "Défaut de lecture : Charge Neige Accidentelle" + Environment.NewLine
                        Verif = False
                    End If
                Else
                    .Chge.SnOK = False
                    .Chge.Altitude = 0
                    .Chge.Sn_s = 0
                    .Chge.Sna_s = 0
                End If

                If Me.ChkbVent.Checked Then
                    .Chge.W_OK = True
                    If gestionderreur(EP1, Me.TxtVsurp, True, False, False) Then
                        .Chge.Wsurp = CDbl(Me.TxtVsurp.Text)
                    Else
                        Message = Message + "Défaut de lecture : Charge Vent Surpression" + Environment.NewLine
                        Verif = False
                    End If
                    If gestionderreur(EP1, Me.TxtVdep, True, False, False) Then
                        .Chge.Wdep = CDbl(Me.TxtVdep.Text)
                    Else
                        Message = Message + "Défaut de lecture : Charge Vent Dépression" + Environment.NewLine
                        Verif = False
                    End If
                Else
                    .Chge.W_OK = False
                    .Chge.Wsurp = 0
                    .Chge.Wdep = 0
                End If

                ' The sub-box handlers keep at most one box ticked. If neither is ticked, a
                ' message line is added and Entretien keeps its previous value.
                If Me.ChkbToitureH.Checked Then
                    If Me.ChkbEtancheite.Checked Then
                        .Entretien = 1
                    End If
                    If Me.ChkbAutreToiture.Checked Then
                        .Entretien = 2
                    End If
                    If Not Me.ChkbEtancheite.Checked And Not Me.ChkbAutreToiture.Checked Then
                        Message = Message + "Défaut de lecture : Vous devez cocher soit " + "'toiture étanchéité et <15%' " + "soit " + "'Autre toiture' " + Environment.NewLine
                        Verif = False
                    End If
                Else
                    .Entretien = 0
                End If


                If Me.ChkbAutreChargeVariable.Checked Then
                    .Chge.Q_autre = True
                    ' TxtQ is the only field read with False as the first flag passed to
                    ' gestionderreur.
                    If gestionderreur(EP1, Me.TxtQ, False, False, False) Then
                        .Chge.Q_s = CDbl(Me.TxtQ.Text)
                    Else
                        Message = Message + "Défaut de lecture : Autre Charge Variable" + Environment.NewLine
                        Verif = False
                    End If
                    If gestionderreur(EP1, Me.TxtPsi0Q, True, False, True) Then
                        .Chge.ψ0q = CDbl(Me.TxtPsi0Q.Text)
                    Else
                        Message = Message + "Défaut de lecture : coefficient ψ0 Autre Charge Variable" + Environment.NewLine
                        Verif = False
                    End If
                    If gestionderreur(EP1, Me.TxtPsi2Q, True, False, True) Then
                        .Chge.ψ2Q = CDbl(Me.TxtPsi2Q.Text)
                    Else
                        Message = Message + "Défaut de lecture : coefficient ψ2 Autre Charge Variable" + Environment.NewLine
                        Verif = False
                    End If
                Else
                    .Chge.Q_autre = False
                    .Chge.Q_s = 0
                    .Chge.ψ0q = 0
                    .Chge.ψ2Q = 0
                End If

                ' With no family selected, SelectedIndex -1 gives Mod_Prof 0.
                .Prof.Mod_Prof = Me.CBMod.SelectedIndex + 1

                If gestionderreurCB(Me.CBDim, EP1) Then
                    ' The combo text is converted directly, so "160" gives type_prof 160.
                    .Prof.type_prof = CInt(Me.CBDim.Text)
                Else
                    Message = Message + "Erreur sur la nomenclature du profilé" + Environment.NewLine
                    Verif = False

                End If

                ' An unselected steel grade counts as the first item, 235.
                Select Case Me.CBacier.SelectedIndex
                    Case -1, 0
                        .Prof.fy = 235
                    Case 1
                        .Prof.fy = 275
                End Select

                .Nom = Me.txtNomPanne.Text

                If gestionderreur(EP1, Me.TextL, True, False, True) Then
                    .L = CDbl(Me.TextL.Text)
                Else
                    Message = Message + "Défaut de lecture : Portée de la panne" + Environment.NewLine
                    Verif = False
                End If

                If gestionderreur(EP1, Me.Textaxe, True, False, True) Then
                    .Axe = CDbl(Me.Textaxe.Text)
                Else
                    Message = Message + "Défaut de lecture : entraxe des pannes" + Environment.NewLine
                    Verif = False
                End If
                ' Index 0 to 2 becomes Appui 2 to 4, and no selection counts as 2.
                Select Case Me.CBappui.SelectedIndex
                    Case -1, 0
                        .Appui = 2
                    Case 1
                        .Appui = 3
                    Case 2
                        .Appui = 4
                End Select

                If gestionderreur(EP1, TextPente, True, False, True) Then
                    Pt_Lu = CDbl(Me.TextPente.Text)

                Else
                    Message = Message + "Défaut de lecture : Pente de la couverture" + Environment.NewLine
                    Verif = False
                End If

                ' Index 0 is percent, so 10 gives atan(0.10) = 0.09967 rad. Index 1 is degrees, so
                ' 5 gives 5π/180 = 0.08727 rad. Any other index adds a message and leaves Pente
                ' unchanged.
                Select Case CbPente.SelectedIndex
                    Case -1, 0
                        .Pente = Math.Atan(Pt_Lu / 100)
                    Case 1
                        .Pente = Pt_Lu * Math.PI / 180
                    Case Else
                        Message = Message + "Défaut de lecture : Unité Pente de la couverture" + Environment.NewLine
                        Verif = False
                End Select

                ' Only one radio button in the group can be checked, so at most one assignment
                ' runs. If none is checked, Couv_Iso keeps its previous value.
                If Me.RbtnCouvertIso.Checked Then .Couv_Iso = 1
                If Me.RbtnCouvert3app.Checked Then .Couv_Iso = 1.25
                If Me.RbtnCouvert4app.Checked Then .Couv_Iso = 1.14

                Select Case Me.CBlierne.SelectedIndex
                    Case -1, 0
                        .lierne = 0
                    Case 1
                        .lierne = 1
                    Case 2
                        .lierne = 2
                End Select

                ' The lierne checkbox is only hidden when CBlierne returns to index 0, so it can
                ' still be ticked. Testing lierne > 0 keeps lierne_devers False whenever there are
                ' no liernes.
                If .lierne > 0 AndAlso Me.chkbLierneDeversement.Checked Then
                    .lierne_devers = True
                Else
                    .lierne_devers = False
                End If
                ' This is the inverse of the mapping in Affichage. Ticking the rigid-sheeting
                ' button means Couv_devers = False, and then the stiffness is read. The stiffness
                ' text is checked like the other fields before it is converted.
                Select Case Me.RbtnDeversSrigid.Checked
                    Case False
                        .Couv_devers = True
                        ' Affichage shows S_Tole only in the rigid case, so this zero is never
                        ' displayed.
                        .S_Tole = 0
                    Case True
                        .Couv_devers = False
                        If gestionderreur(EP1, TxtS_tole, True, False, True) Then
                            .S_Tole = CDbl(TxtS_tole.Text)
                        Else
                            Message = Message + "Défaut de lecture : Rigidité de la tôle" + Environment.NewLine
                            Verif = False
                        End If
                End Select

                ' Mcr_Choix 2 needs a valid Mcr in the text box. With choice 1, .Mcr keeps
                ' whatever value it held.
                Select Case Me.RbtnMcrProg.Checked
                    Case False
                        .Mcr_Choix = 2
                        If gestionderreur(EP1, Me.TxtMcr, True, False, True) Then
                            .Mcr = CDbl(Me.TxtMcr.Text)
                        Else
                            Message = Message + "Défaut de lecture : Mcr" + Environment.NewLine
                            Verif = False
                        End If
                    Case True
                        .Mcr_Choix = 1
                End Select

                ' All failure lines collected above are shown together in a single warning.
                If Verif = False Then
                    MessageBox.Show(Message, "Calculette Métal - module Panne : module Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End With

        Catch ex As Exception
            ' Any exception ends up here. Fields read before
            ' the exception are already written into Pan, and Verif is set to False.
            Message = "Impossible de lire le fichier de données." + Environment.NewLine + _
                      "Erreur: " + Environment.NewLine + _
                      ex.Message + Environment.NewLine + _
                      ex.StackTrace
            MessageBox.Show(Message, "Pannes : Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        End Try

    End Sub

    ''' <summary>
    ''' The height is read back from the text. Values outside 80 to 200 trigger a warning and set an
    ''' error marker on CBDim; values inside the range clear it. For example, 160 clears the marker
    ''' and 240 raises the warning. The marker only goes away when a later selection falls inside
    ''' the range.
    ''' </summary>
    Private Sub CBDim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBDim.SelectedIndexChanged
        Dim h As Integer
        h = CInt(CBDim.Text)

        If h < 80 Or h > 200 Then
            MessageBox.Show("La valeur de Hauteur de profilé dépasse les limites attendues - " + _
                                          "hauteur renseignée = " + h.ToString("#0.00"), _
                                          "Dimension profilé", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.EP1.SetError(CBDim, "Hauteur de profil incorrect!!")
        Else
            Me.EP1.SetError(CBDim, String.Empty)
        End If


    End Sub

    ''' <summary>
    ''' Changing the family rebuilds the height list: index 0 loads the Mod_Prof 1 heights and index
    ''' 1 the Mod_Prof 2 heights. Clearing the list drops the previous height, so CBDim.Text, which
    ''' Lecture reads, depends on what is chosen next.
    ''' </summary>
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        Dim Idx As Integer

        CBDim.Items.Clear()
        Select Case CBMod.SelectedIndex

            Case 0
                Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 380, 400, 450, 500, 550, 600}
                For Idx = 0 To a.GetUpperBound(0)
                    CBDim.Items.Add(CStr(a(Idx)))
                Next
            Case 1
                Dim a() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                For Idx = 0 To a.GetUpperBound(0)
                    CBDim.Items.Add(CStr(a(Idx)))
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Ticking one roof box unticks the other. Unticking leaves both empty, which Lecture reports
    ''' as a reading error when ChkbToitureH is ticked.
    ''' </summary>
    Private Sub ChkbEtancheite_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbEtancheite.CheckedChanged

        If ChkbEtancheite.Checked Then
            ChkbAutreToiture.Checked = False
        End If

    End Sub

    Private Sub ChkbAutreToiture_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutreToiture.CheckedChanged
        If ChkbAutreToiture.Checked Then
            ChkbEtancheite.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The lierne checkbox is visible only when one or two liernes are chosen. Hiding it does not
    ''' untick it, which is why Lecture also tests lierne &gt; 0.
    ''' </summary>
    Private Sub CBlierne_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBlierne.SelectedIndexChanged

        Select Case CBlierne.SelectedIndex
            Case -1, 0
                chkbLierneDeversement.Visible = False
            Case Else
                chkbLierneDeversement.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' This handler is wired to both radio buttons, so it runs on each change. When RbtnDeversOk is
    ''' not checked, it checks RbtnDeversSrigid, shows the stiffness fields and button, and moves
    ''' focus to TxtS_tole. Checking RbtnDeversSrigid raises the event once more; that pass takes
    ''' the same branch and stops, because Checked is already True.
    ''' </summary>
    Private Sub RbtnDeversOk_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnDeversSrigid.CheckedChanged, RbtnDeversOk.CheckedChanged
        If RbtnDeversOk.Checked Then
            LblS_tole.Visible = False
            TxtS_tole.Visible = False
            LblS_toleUnite.Visible = False
            BtnRigiditeTole.Visible = False
        Else
            RbtnDeversSrigid.Checked = True
            LblS_tole.Visible = True
            TxtS_tole.Visible = True
            LblS_toleUnite.Visible = True
            BtnRigiditeTole.Visible = True

            TxtS_tole.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to both Mcr radio buttons. The typed Mcr field and its labels are
    ''' visible only while RbtnMcrLtBeam is checked, and focus moves to the field so the value can
    ''' be typed at once.
    ''' </summary>
    Private Sub RbtnMcrLtBeam_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMcrLtBeam.CheckedChanged, RbtnMcrProg.CheckedChanged
        If RbtnMcrLtBeam.Checked Then
            LblMcr.Visible = True
            TxtMcr.Visible = True
            LblMcrUnite.Visible = True
            TxtMcr.Focus()
        Else
            LblMcr.Visible = False
            TxtMcr.Visible = False
            LblMcrUnite.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' frmS_tole opens modeless. Setting Frm to Nothing only drops the local reference, and the
    ''' opened form stays on screen on its own.
    ''' </summary>
    Private Sub BtnRigiditeTole_Click(sender As Object, e As EventArgs) Handles BtnRigiditeTole.Click
        Dim Frm As New frmS_tole
        Frm.Show()
        Frm = Nothing
    End Sub

    ''' <summary>
    ''' FichierAide on Aff is set to 10 before the help form is shown.
    ''' </summary>
    Private Sub BtnHlpPanneVent_Click(sender As Object, e As EventArgs) Handles BtnHlpVent.Click

        Dim Frm As New frmAide
        Aff.FichierAide = 10
        Frm.Show()
    End Sub
End Class
