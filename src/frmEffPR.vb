<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEffPR
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Its state is sent to the calculation as Val_λ: 1 when this button is checked, 2 otherwise.
    ''' </summary>
    Friend WithEvents RbtnLambdadirect As RadioButton
    ''' <summary>
    ''' Used only when α is not typed directly; when checked, α is sent as 0.015 rad instead of 0.
    ''' </summary>
    Friend WithEvents ChkbAlphaMaxi As CheckBox
    ''' <summary>
    ''' When checked, y is sent as -1 and TxtY is no longer a required field.
    ''' </summary>
    Friend WithEvents Chkby As CheckBox
    ''' <summary>
    ''' When checked, x is sent as -1 and TxtX is no longer a required field.
    ''' </summary>
    Friend WithEvents Chkbx As CheckBox
    Friend WithEvents RbtnAlphaCal As RadioButton
    ''' <summary>
    ''' Saved and restored with the other options, and checked again by the reset button.
    ''' </summary>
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
    ''' <summary>
    ''' The reset button checks this button by default, together with Rbtnphi2Eval and RbtnPhi3Eval.
    ''' </summary>
    Friend WithEvents RbtnPhi2 As RadioButton
    Friend WithEvents GbPhi2 As GroupBox
    ''' <summary>
    ''' Unit list for Vh: index 1 divides the value by 60 (m/mn to m/s); any other index keeps it as
    ''' m/s.
    ''' </summary>
    Friend WithEvents CbV10 As ComboBox
    Friend WithEvents txtVh As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BtnHlpHC As Button
    Friend WithEvents Label10 As Label
    ''' <summary>
    ''' Its SelectedIndex plus one is the HC value passed to the calculation, so the first entry
    ''' gives 1.
    ''' </summary>
    Friend WithEvents CbHC As ComboBox
    Friend WithEvents TxtPhi2 As TextBox
    Friend WithEvents Rbtnphi2Eval As RadioButton
    Friend WithEvents Rbtnphi2Connu As RadioButton
    Friend WithEvents TxtPhi3 As TextBox
    ''' <summary>
    ''' Saved and restored with the file and set back to its first entry on load and on reset.
    ''' </summary>
    Friend WithEvents Cbbeta3 As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents RbtnGuidageFlasqueDB As RadioButton
    Friend WithEvents Tb5 As TabPage
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' Its SelectedIndex is passed as-is as S_fatigue, so the first entry gives 0.
    ''' </summary>
    Friend WithEvents CbFatigue As ComboBox
    Friend WithEvents Tb0 As TabPage
    Friend WithEvents Label30 As Label
    Friend WithEvents Pb1 As PictureBox
    ''' <summary>
    ''' The calculation stops with a message unless index 1 is selected, and load forces index 1.
    ''' </summary>
    Friend WithEvents CbType As ComboBox
    Friend WithEvents Label41 As Label
    ''' <summary>
    ''' Grid columns keep this declared order unless their DisplayIndex is changed. Reading or
    ''' writing cells by column index depends on it, so inserting or moving a column shifts every
    ''' index after it.
    ''' </summary>
    Friend WithEvents C1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' With C1 (action) and C2 (symbol), the columns C3 to C15 hold the 13 values built by
    ''' Ajout_Ligne, so a row always has 15 cells.
    ''' </summary>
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
    ''' <summary>
    ''' Unit list for txtLappui, converted with Coef_Lin like the other lengths.
    ''' </summary>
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

    ' Coefficients λ de la marche en crabe par rail (1, 2) et par paire de galets (1 à 6)
    Dim λSL(,) As Double
    ''' <summary>
    ''' Like ej and Couplage_Fixation, these are sized for 6 pairs with index 0 unused; the first
    ''' index is the rail (1 or 2), and values are stored without unit.
    ''' </summary>
    Dim λST(,) As Double

    ''' <summary>
    ''' Sets the default units, sizes the per-pair arrays and syncs enabled states; the reset button
    ''' calls it again, and that ReDim then zeroes every stored pair and λ.
    ''' </summary>
    Private Sub frmEffPR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Seul le pont roulant posé est traité
        CbType.SelectedIndex = 1
        ' Index 0 is daN in Coef_Poids and m in Coef_Lin.
        CbPoids10.SelectedIndex = 0
        CbPoids11.SelectedIndex = 0
        CbPoids12.SelectedIndex = 0
        cblin10.SelectedIndex = 0
        Cblin11.SelectedIndex = 0
        ' Index 2 is mm for b, and also for x and y below.
        CbLin12.SelectedIndex = 2
        Cblin13.SelectedIndex = 0
        CbLin20.SelectedIndex = 0
        CbLin31.SelectedIndex = 0
        Cblin32.SelectedIndex = 2
        Cblin33.SelectedIndex = 2
        CbLin34.SelectedIndex = 0
        ' Index 1 makes the speeds m/mn, divided by 60 in Coef_V.
        CbV10.SelectedIndex = 1
        CbV40.SelectedIndex = 1
        CbAngl30.SelectedIndex = 0
        CbHC.SelectedIndex = 0
        CbFatigue.SelectedIndex = 0
        Cbbeta3.SelectedIndex = 0
        ' Tableaux des paires de galets (indice 0 inutilisé)
        ReDim ej(6), Couplage_Fixation(6), λSL(2, 6), λST(2, 6)
        ' CheckedChanged fires only when a state changes, so the handlers are run once here to set
        ' the enabled state of the matching boxes.
        RbtnAlphadir_CheckedChanged(sender, e)
        RbtnAutre_CheckedChanged(sender, e)
        RbtnPhi7Direct_CheckedChanged(sender, e)
    End Sub

    '---------------------------------------------- CALCUL ----------------------------------------------
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        ' Stays True only if every check passes; each failing control keeps its error mark so all
        ' faults show at once.
        Dim Verif As Boolean = True
        Dim emin, L, Qc1, Qc2, Qh, Vh, ϕ1, ϕ4, Lappui, ϕ5, µ, a, aext, b, x, y, α, V1, Sb, ϕ7, ξb As Double
        Dim HC, mw, entrainement, Val_λ, guidage, nPgal, S_fatigue As Integer
        Dim HL, HB1, HB2, Qe1, Qe2 As Double

        ' Contrôle des saisies : champs obligatoires positifs, puis champs des options choisies
        For Each t As TextBox In {TxtQc1, txtQC2, txtQh, txtL, txtemin, txtb, txtphi1, txtphi4, txtLappui, txtVh, txtPhi5, txta, Txtaext, TxtV1, TxtSb}
            ' Each of these boxes must be filled with a positive value whatever options are
            ' chosen.
            If Not gestionderreur(EP1, t, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        Next
        ' Txtej may be empty; Stocker_Paire then stores 0 for the displayed pair.
        If Not gestionderreur(EP1, Txtej, Positif:=True) Then Verif = False
        ' txtmu is required only when the "other" friction choice is made, the only case where it
        ' is read.
        If RbtnAutre.Checked AndAlso Not gestionderreur(EP1, txtmu, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        If RbtnAlphadir.Checked AndAlso Not gestionderreur(EP1, Txtalpha, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        ' And binds tighter than AndAlso, so TxtX is checked only when α is not typed directly and
        ' x is not left to its default.
        If Not RbtnAlphadir.Checked And Not Chkbx.Checked AndAlso Not gestionderreur(EP1, TxtX, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        If Not RbtnAlphadir.Checked And Not Chkby.Checked AndAlso Not gestionderreur(EP1, TxtY, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        If RbtnPhi7Direct.Checked AndAlso Not gestionderreur(EP1, TxtPhi7, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        If RbtnPhi7Qsib.Checked AndAlso Not gestionderreur(EP1, TxtQsib, Positif:=True, Champ_Obligatoire:=True) Then Verif = False
        ' Every unit list must have a choice, since the conversion functions would treat index -1
        ' as the base unit.
        For Each cb As ComboBox In {CbPoids10, CbPoids11, CbPoids12, cblin10, Cblin11, CbLin12, Cblin13, CbLin20, CbLin31, Cblin32, Cblin33, CbLin34, CbV10, CbV40, CbAngl30, CbHC, CbFatigue}
            If cb.SelectedIndex < 0 Then
                EP1.SetError(cb, "l'unité n'a pas été choisie !!")
                Verif = False
            Else
                EP1.SetError(cb, "")
            End If
        Next
        ' Leaves before any conversion, so CDbl is only reached on fields that passed their
        ' checks.
        If Not Verif Then Exit Sub

        ' The type is checked after the input checks, so the input error marks are still shown
        ' even when the type is refused.
        If CbType.SelectedIndex <> 1 Then
            MessageBox.Show("Seul le pont roulant posé est traité par le logiciel : " & CbType.Text & " n'est pas disponible.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            ' La paire affichée est d'abord rangée dans les tableaux
            Stocker_Paire()
            ' Without these two calls, edits made on the displayed pair since the last change of
            ' pair would not reach the arrays.
            Stocker_Lambda()

            ' Conversion dans les unités du module de calcul : daN, m, m/s, rad
            Qc1 = CDbl(TxtQc1.Text) * Coef_Poids(CbPoids10)
            ' Loads end in daN; for example 5 with the tonne unit gives 5 × 981 = 4905 daN, and 2
            ' kN gives 200 daN.
            Qc2 = CDbl(txtQC2.Text) * Coef_Poids(CbPoids11)
            Qh = CDbl(txtQh.Text) * Coef_Poids(CbPoids12)
            ' Lengths end in metres; for example 2500 cm gives 2500 × 0.01 = 25 m.
            L = CDbl(txtL.Text) * Coef_Lin(cblin10)
            emin = CDbl(txtemin.Text) * Coef_Lin(Cblin11)
            b = CDbl(txtb.Text) * Coef_Lin(CbLin12)
            Lappui = CDbl(txtLappui.Text) * Coef_Lin(Cblin13)
            ϕ1 = CDbl(txtphi1.Text)
            ϕ4 = CDbl(txtphi4.Text)
            ' The first HC entry gives class 1.
            HC = CbHC.SelectedIndex + 1
            ' A speed of 12 in m/mn gives 12 / 60 = 0.2 m/s.
            Vh = CDbl(txtVh.Text) * Coef_V(CbV10)

            ϕ5 = CDbl(txtPhi5.Text)
            ' Steel friction gives 0.2, elastomer gives 0.5, and the other choice reads txtmu; if
            ' none is checked, µ stays 0.
            If RbtnAcier.Checked Then µ = 0.2
            If RbtnElasto.Checked Then µ = 0.5
            If RbtnAutre.Checked Then µ = CDbl(txtmu.Text)
            ' Central drive gives 2 and any other choice gives 1.
            entrainement = If(RbtnCentral.Checked, 2, 1)
            mw = CInt(Nudmw.Value)
            a = CDbl(txta.Text) * Coef_Lin(CbLin20)

            ' The three guide choices give 1, 2 and 3; if none is checked, guidage stays 0.
            If RbtnGuidageGalet.Checked Then guidage = 1
            If RbtnGuidageFlasqueSB.Checked Then guidage = 2
            If RbtnGuidageFlasqueDB.Checked Then guidage = 3
            aext = CDbl(Txtaext.Text) * Coef_Lin(CbLin31)
            ' α = 0 : α recalculé par le module à partir de aext, x et y (-1 : valeurs de l'EN)
            If RbtnAlphadir.Checked Then
                α = CDbl(Txtalpha.Text) * If(CbAngl30.SelectedIndex = 1, Math.PI / 180, 1)
            ElseIf ChkbAlphaMaxi.Checked Then
                α = 0.015
            Else
                α = 0
            End If
            ' -1 tells the calculation to use the default value, as for α = 0; a typed value is
            ' converted to metres.
            x = If(Chkbx.Checked, -1, CDbl(TxtX.Text) * Coef_Lin(Cblin32))
            y = If(Chkby.Checked, -1, CDbl(TxtY.Text) * Coef_Lin(Cblin33))
            Val_λ = If(RbtnLambdadirect.Checked, 1, 2)

            V1 = CDbl(TxtV1.Text) * Coef_V(CbV40)
            ' Sb is passed with no unit conversion.
            Sb = CDbl(TxtSb.Text)
            ' Only one of ϕ7 and ξb carries a value; the other is sent as -1, matching which of
            ' the two boxes is enabled.
            If RbtnPhi7Direct.Checked Then
                ϕ7 = CDbl(TxtPhi7.Text)
                ξb = -1
            Else
                ϕ7 = -1
                ξb = CDbl(TxtQsib.Text)
            End If
            S_fatigue = CbFatigue.SelectedIndex

            ' Tableaux des paires dimensionnés au nombre de paires de galets
            nPgal = CInt(NudGalP.Value)
            ' Copies have nPgal + 1 slots so pairs run from 1 to nPgal; for example nPgal = 4
            ' sends pairs 1 to 4, and pairs 5 and 6 stay stored but unused.
            Dim ej_c(nPgal) As Double
            Dim Couplage_c(nPgal) As Integer
            Dim λSL_c(2, nPgal), λST_c(2, nPgal) As Double
            For j = 1 To nPgal
                ej_c(j) = ej(j)
                Couplage_c(j) = Couplage_Fixation(j)
                For i = 1 To 2
                    λSL_c(i, j) = λSL(i, j)
                    λST_c(i, j) = λST(i, j)
                Next
            Next

            ' The first index is the load part read by Ligne_Verticale (1 permanent, 2 variable)
            ' and the second is the load group 1 to 9.
            Dim Qrmax(2, 9), Qrmax_Acc(2, 9), Qrmin(2, 9), Qrmin_Acc(2, 9) As Double
            Dim ΣQrmax(2, 9), ΣQrmax_Acc(2, 9), ΣQrmin(2, 9), ΣQrmin_Acc(2, 9) As Double
            ' HT and Qt use a second index of 1 or 2: HT(i, 2) and Qt(1 or 2, k) feed the static
            ' and dynamic test columns below.
            Dim HT(2, 2), HSL(2, nPgal), HST(2, nPgal), Qt(2, 2) As Double

            ' The result directory is created before the calculation runs, since the calculation
            ' is given no path.
            If Not Directory.Exists(Aff.msgResult) Then Directory.CreateDirectory(Aff.msgResult)

            ' The arrays are filled in place; the table below is built only from what this call
            ' returns.
            Effort_Pont_Roulant(emin, L, Qc1, Qc2, Qh, Vh, ϕ1, ϕ4, HC, Lappui, ϕ5, µ, a, mw, entrainement, aext, b, x, y, λSL_c, λST_c, α, Val_λ, guidage, ej_c, Couplage_c, nPgal, V1, Sb, ϕ7, ξb, S_fatigue,
                                Qrmax, Qrmax_Acc, Qrmin, Qrmin_Acc, ΣQrmax, ΣQrmax_Acc, ΣQrmin, ΣQrmin_Acc, HL, HT, HSL, HST, HB1, HB2, Qt, Qe1, Qe2, Note_de_Calcul, Verif)

            ' Tableau des efforts : action, symbole, ELU 1 à 7, essai statique et dynamique, Acc. 1 et 2, fatigue 1 et 2
            DGV1.Rows.Clear()
            ' Passing Nothing for the tests copies group 8 into both the static and dynamic test
            ' columns.
            Ligne_Verticale("Charge permanente max. par galet", "G - QrMax", Qrmax, 1, Nothing, Nothing)
            Ligne_Verticale("Charge permanente d'accompagnement par galet", "G - Qr(Max)", Qrmax_Acc, 1, Nothing, Nothing)
            Ligne_Verticale("Charge permanente min. par galet", "G - Qrmin", Qrmin, 1, Nothing, Nothing)
            Ligne_Verticale("Charge permanente d'accompagnement à vide par galet", "G - Qr(min)", Qrmin_Acc, 1, Nothing, Nothing)
            ' For the variable load, the test columns take Qt instead of group 8.
            Ligne_Verticale("Charge variable max. par galet", "Q - QrMax", Qrmax, 2, Qt(1, 1), Qt(2, 1))
            Ligne_Verticale("Charge variable d'accompagnement par galet", "Q - Qr(Max)", Qrmax_Acc, 2, Qt(1, 2), Qt(2, 2))
            ' Indices 0 to 12 match the 13 load-case columns; a slot left Nothing gives an empty
            ' cell.
            Dim v(12) As Object
            ' HL fills only ELU 1 to 4.
            For j = 0 To 3
                v(j) = HL
            Next
            Ajout_Ligne("Force longitudinale par rail (accélération)", "HL", v)
            For i = 1 To 2
                ' ReDim clears the previous row's values, so each row only shows the cells set for
                ' it.
                ReDim v(12)
                For j = 0 To 3
                    v(j) = HT(i, 1)
                Next
                ' The test columns take HT(i, 2), while the ELU columns take HT(i, 1).
                v(7) = HT(i, 2)
                v(8) = HT(i, 2)
                Ajout_Ligne("Force transversale rail " & i & " (accélération)", "HT" & i, v)
            Next
            ' Each pair gives four rows (HS,L and HS,T for each rail), with their value only in
            ' ELU 5.
            For j = 1 To nPgal
                For i = 1 To 2
                    ReDim v(12)
                    v(4) = HSL(i, j)
                    Ajout_Ligne("Marche en crabe paire " & j & " rail " & i, "HS,L", v)
                    ReDim v(12)
                    v(4) = HST(i, j)
                    Ajout_Ligne("Marche en crabe paire " & j & " rail " & i, "HS,T", v)
                Next
            Next
            ReDim v(12)
            ' Index 9 is the first accidental column.
            v(9) = HB1
            Ajout_Ligne("Tamponnement du pont par rail", "HB1", v)
            ReDim v(12)
            ' HB2 appears both in ELU 6 and in the second accidental column.
            v(5) = HB2
            v(10) = HB2
            Ajout_Ligne("Tamponnement du chariot par galet", "HB2 = HT3", v)
            ReDim v(12)
            ' The fatigue columns are indices 11 and 12, the only rows that fill them.
            v(11) = Qe1
            v(12) = Qe2
            Ajout_Ligne("Charge de fatigue par galet", "Qe", v)

            ' The result tab is shown only after the table has been built without an exception.
            TC1.SelectedTab = Tb6
            MessageBox.Show("Calcul terminé", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Any conversion or calculation exception ends up here, and the table may then be
            ' partly filled.
            Message_Calcul_Non_Execute(ex, "Calculette Métal :  Efforts pont roulant")
        End Try
    End Sub

    ' Ligne de charge verticale : ELU 1 à 7 (groupes 1 à 7), essais (groupe 8 ou charges d'essai), accidentel (groupe 9)
    Private Sub Ligne_Verticale(Action As String, Symbole As String, Qr(,) As Double, k As Integer, Essai_st As Object, Essai_dy As Object)
        ' Indices 11 and 12 (fatigue) stay Nothing, so vertical load rows leave those cells empty.
        Dim v(12) As Object
        For j = 1 To 7
            ' Group j goes to index j - 1, so groups 1 to 7 fill ELU 1 to 7.
            v(j - 1) = Qr(k, j)
        Next
        v(7) = If(Essai_st Is Nothing, Qr(k, 8), Essai_st)
        v(8) = If(Essai_dy Is Nothing, Qr(k, 8), Essai_dy)
        ' Group 9 fills both accidental columns.
        v(9) = Qr(k, 9)
        v(10) = Qr(k, 9)
        Ajout_Ligne(Action, Symbole, v)
    End Sub

    ''' <summary>
    ''' Values are shown rounded with no decimals, for example 1234.6 gives "1235"; a Nothing slot
    ''' leaves its cell empty.
    ''' </summary>
    Private Sub Ajout_Ligne(Action As String, Symbole As String, v() As Object)
        Dim Ligne(14) As Object
        Ligne(0) = Action
        Ligne(1) = Symbole
        For j = 0 To 12
            ' The value slot j lands in cell j + 2, after the action and symbol cells.
            If v(j) IsNot Nothing Then Ligne(j + 2) = CDbl(v(j)).ToString("#0")
        Next
        DGV1.Rows.Add(Ligne)
    End Sub

    ' Coefficients de conversion des unités des listes
    Private Function Coef_Poids(cb As ComboBox) As Double
        ' The result multiplies the typed value to give daN; index -1 (no choice) falls to 1.
        Select Case cb.SelectedIndex
            Case 1 : Return 0.981   ' Kg
            Case 2 : Return 100     ' kN
            Case 3 : Return 981     ' Tonne
            Case Else : Return 1    ' daN
        End Select
    End Function
    Private Function Coef_Lin(cb As ComboBox) As Double
        ' The result multiplies the typed value to give metres; for example 50 mm gives 0.05 m.
        Select Case cb.SelectedIndex
            Case 1 : Return 0.01    ' cm
            Case 2 : Return 0.001   ' mm
            Case Else : Return 1    ' m
        End Select
    End Function
    Private Function Coef_V(cb As ComboBox) As Double
        Return If(cb.SelectedIndex = 1, 1 / 60, 1)   ' m/mn ou m/s
    End Function

    '---------------------------------------------- NOTE DE CALCUL ----------------------------------------------
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' In Visual Basic a Nothing string compares equal to "", so this also covers the case
        ' before any calculation.
        If Note_de_Calcul = "" Then
            MessageBox.Show("Aucune note de calcul : veuillez d'abord lancer le calcul.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Ouvrir_Note(Note_de_Calcul)
    End Sub

    '---------------------------------------------- PAIRES DE GALETS ----------------------------------------------
    ' Range Txtej (en m) et le couplage de la paire affichée : CFF 1, IFF 2, CFM 3, IFM 4
    Private Sub Stocker_Paire()
        ' The pair number is read back from its label, so the label must always hold an integer
        ' from 1 to 6.
        Dim k As Integer = CInt(lblNumPaire.Text)
        ' Stored in metres; for example 50 typed in mm (index 2) stores 0.05, and an empty box
        ' stores 0.
        ej(k) = If(Txtej.Text = "", 0, CDbl(Txtej.Text)) * Coef_Lin(CbLin34)
        ' Reset to 0 first, so a pair with no coupling chosen is stored as 0.
        Couplage_Fixation(k) = 0
        If RbtnGalCFF.Checked Then Couplage_Fixation(k) = 1
        If RbtnGalIFF.Checked Then Couplage_Fixation(k) = 2
        If RbtnGalCFM.Checked Then Couplage_Fixation(k) = 3
        If RbtnGalIFM.Checked Then Couplage_Fixation(k) = 4
    End Sub

    ''' <summary>
    ''' Converts back with the current unit of CbLin34, so a unit change between storing and showing
    ''' changes only the displayed number.
    ''' </summary>
    Private Sub Afficher_Paire(k As Integer)
        lblNumPaire.Text = k.ToString
        Txtej.Text = (ej(k) / Coef_Lin(CbLin34)).ToString
        ' A stored 0 leaves all four buttons unchecked.
        RbtnGalCFF.Checked = (Couplage_Fixation(k) = 1)
        RbtnGalIFF.Checked = (Couplage_Fixation(k) = 2)
        RbtnGalCFM.Checked = (Couplage_Fixation(k) = 3)
        RbtnGalIFM.Checked = (Couplage_Fixation(k) = 4)
    End Sub

    ''' <summary>
    ''' Stores before moving so edits are kept, and stops at NudGalP; for example pair 3 shown with
    ''' NudGalP at 2 goes to pair 2.
    ''' </summary>
    Private Sub BtnPlus_Click(sender As Object, e As EventArgs) Handles BtnPlus.Click
        Stocker_Paire()
        Afficher_Paire(Math.Min(CInt(lblNumPaire.Text) + 1, CInt(NudGalP.Value)))
    End Sub

    Private Sub BtnMoins_Click(sender As Object, e As EventArgs) Handles BtnMoins.Click
        Stocker_Paire()
        ' Stops at pair 1.
        Afficher_Paire(Math.Max(CInt(lblNumPaire.Text) - 1, 1))
    End Sub

    ' Range les coefficients λ de la paire affichée
    Private Sub Stocker_Lambda()
        ' Like Stocker_Paire, this depends on the label holding the displayed pair number; an
        ' empty box stores 0.
        Dim k As Integer = CInt(lblNumPaireLambda.Text)
        λSL(1, k) = If(TxtLs1l.Text = "", 0, CDbl(TxtLs1l.Text))
        λSL(2, k) = If(TxtLs2l.Text = "", 0, CDbl(TxtLs2l.Text))
        λST(1, k) = If(TxtLs1T.Text = "", 0, CDbl(TxtLs1T.Text))
        λST(2, k) = If(TxtLs2T.Text = "", 0, CDbl(TxtLs2T.Text))
    End Sub

    ''' <summary>
    ''' Values are shown as stored, with no unit conversion.
    ''' </summary>
    Private Sub Afficher_Lambda(k As Integer)
        lblNumPaireLambda.Text = k.ToString
        TxtLs1l.Text = λSL(1, k).ToString
        TxtLs2l.Text = λSL(2, k).ToString
        TxtLs1T.Text = λST(1, k).ToString
        TxtLs2T.Text = λST(2, k).ToString
    End Sub

    ''' <summary>
    ''' Stores before moving and stops at NudGalP, like BtnPlus.
    ''' </summary>
    Private Sub BtnLambdaPlus_Click(sender As Object, e As EventArgs) Handles BtnLambdaPlus.Click
        Stocker_Lambda()
        Afficher_Lambda(Math.Min(CInt(lblNumPaireLambda.Text) + 1, CInt(NudGalP.Value)))
    End Sub

    ''' <summary>
    ''' Stops at pair 1, like BtnMoins.
    ''' </summary>
    Private Sub BtnLambdaMoins_Click(sender As Object, e As EventArgs) Handles BtnLambdaMoins.Click
        Stocker_Lambda()
        Afficher_Lambda(Math.Max(CInt(lblNumPaireLambda.Text) - 1, 1))
    End Sub

    '---------------------------------------------- SAUVEGARDE / OUVERTURE ----------------------------------------------
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        Try
            SaveFileDialog1.Title = "Enregistrer le projet sous ..."
            SaveFileDialog1.InitialDirectory = Aff.msgData
            SaveFileDialog1.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.RestoreDirectory = True
            SaveFileDialog1.FileName = ""
            ' The displayed pair and λ are stored first, so the file holds their latest edits.
            If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK And SaveFileDialog1.FileName <> "" Then
                Stocker_Paire()
                Stocker_Lambda()
                Ecriture_fichier(SaveFileDialog1.FileName)
            End If
        Catch ex As Exception
            Dim strError As String = "Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ' Valeur saisie telle quelle ; un champ vide est écrit "vide"
    Private Function Txt(t As TextBox) As String
        ' Writing "vide" keeps each field as one token on its line, so the count of values per
        ' line does not change; Lire turns it back into an empty box.
        Return If(t.Text = "", "vide", t.Text)
    End Function

    ''' <summary>
    ''' Save format: a header line, then the lists (type, HC, fatigue, β3, pairs, mw), the loads,
    ''' the lengths, the dynamic coefficients, the drive, the skewing, the buffers (each value
    ''' followed by the index of its unit list), the option states (1/0), then one line per wheel
    ''' pair 1 to 6 (ej in m, coupling, λSL1 λSL2 λST1 λST2). Lecture_fichier reads them back in
    ''' this order.
    ''' </summary>
    Private Sub Ecriture_fichier(filename As String)
        ' Declared outside Try so Finally can close it even when CreateText or a write fails.
        Dim sw As StreamWriter = Nothing
        Try
            ' CreateText replaces any existing file with that name.
            sw = File.CreateText(filename)
            sw.WriteLine("Fichier de sauvegarde de données pour le calcul des efforts de pont roulant")
            ' Six values: type, HC, fatigue and β3 indexes, then the number of pairs and mw.
            sw.WriteLine(CbType.SelectedIndex & " " & CbHC.SelectedIndex & " " & CbFatigue.SelectedIndex & " " & Cbbeta3.SelectedIndex & " " & NudGalP.Value & " " & Nudmw.Value)
            sw.WriteLine(Txt(TxtQc1) & " " & CbPoids10.SelectedIndex & " " & Txt(txtQC2) & " " & CbPoids11.SelectedIndex & " " & Txt(txtQh) & " " & CbPoids12.SelectedIndex)
            sw.WriteLine(Txt(txtL) & " " & cblin10.SelectedIndex & " " & Txt(txtemin) & " " & Cblin11.SelectedIndex & " " & Txt(txtb) & " " & CbLin12.SelectedIndex & " " & Txt(txtLappui) & " " & Cblin13.SelectedIndex)
            ' Eight values; only Vh has its unit index, and the φ factors, TxtPhi2, TxtPhi3, Txtm
            ' and Txtdm are written bare.
            sw.WriteLine(Txt(txtphi1) & " " & Txt(txtphi4) & " " & Txt(txtVh) & " " & CbV10.SelectedIndex & " " & Txt(TxtPhi2) & " " & Txt(TxtPhi3) & " " & Txt(Txtm) & " " & Txt(Txtdm))
            sw.WriteLine(Txt(txtPhi5) & " " & Txt(txtmu) & " " & Txt(txta) & " " & CbLin20.SelectedIndex)
            ' Nine values: four values each followed by its unit index, then CbLin34's index,
            ' which has no text box on this line.
            sw.WriteLine(Txt(Txtaext) & " " & CbLin31.SelectedIndex & " " & Txt(TxtX) & " " & Cblin32.SelectedIndex & " " & Txt(TxtY) & " " & Cblin33.SelectedIndex & " " & Txt(Txtalpha) & " " & CbAngl30.SelectedIndex & " " & CbLin34.SelectedIndex)
            sw.WriteLine(Txt(TxtV1) & " " & CbV40.SelectedIndex & " " & Txt(TxtSb) & " " & Txt(TxtPhi7) & " " & Txt(TxtQsib))
            Dim Etats As String = ""
            ' Each option becomes one token, 1 or 0, in the order of Options(), so 25 tokens are
            ' written; changing that order breaks reading older files.
            For Each c In Options()
                Etats &= If(c.Checked, "1 ", "0 ")
            Next
            sw.WriteLine(Etats.Trim())
            ' All 6 pairs are written whatever NudGalP holds, with ej already in metres.
            For j = 1 To 6
                sw.WriteLine(ej(j) & " " & Couplage_Fixation(j) & " " & λSL(1, j) & " " & λSL(2, j) & " " & λST(1, j) & " " & λST(2, j))
            Next
            ' Flush here, and Close in Finally, so the data is written even on the normal path.
            sw.Flush()
        Catch ex As Exception
            Dim strError As String = "Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'écriture", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub

    ' Boutons d'option et cases à cocher enregistrés, dans l'ordre du fichier
    Private Function Options() As Object()
        ' The array is typed Object, so the .Checked used by callers is resolved at run time;
        ' RadioButton and CheckBox both have it.
        Return {RbtnPhi2, RbtnPhi3, Rbtnphi2Connu, Rbtnphi2Eval, RbtnPhi3Connu, RbtnPhi3Eval, RbtnAcier, RbtnElasto, RbtnAutre, RbtnIsole, RbtnCentral,
                RbtnGuidageGalet, RbtnGuidageFlasqueSB, RbtnGuidageFlasqueDB, RbtnAlphadir, RbtnAlphaCal, ChkbAlphaMaxi, Chkbx, Chkby,
                RbtnLambdacalcule, RbtnLambdadirect, RbtnPhi7Direct, RbtnPhi7Qsib, CheckBox1, RadioButton13}
    End Function

    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        Try
            OpenFileDialog1.Title = "Ouvrir le projet"
            OpenFileDialog1.InitialDirectory = Aff.msgData
            OpenFileDialog1.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.FileName = ""
            ' And evaluates both sides, which is harmless here since FileName is only read.
            If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK And OpenFileDialog1.FileName <> "" Then
                Lecture_fichier(OpenFileDialog1.FileName)
            End If
        Catch ex As Exception
            Dim strError As String = "Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'appel au module de lecture", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a file written by Ecriture_fichier. Every line is read and checked first; the form
    ''' is refreshed only when all of them are right, then shows pair 1.
    ''' </summary>
    Private Sub Lecture_fichier(filename As String)
        Dim sr As StreamReader = Nothing
        Dim s As String = ""
        ' Nombre de valeurs de chaque ligne après l'en-tête
        Dim Nb() As Integer = {6, 6, 8, 8, 4, 9, 5, 25, 6, 6, 6, 6, 6, 6}
        Dim w(Nb.Length - 1)() As String
        Dim Verif As Boolean = True
        Try
            sr = File.OpenText(filename)
            ' The header line is read and skipped without any check.
            s = sr.ReadLine()
            For i = 0 To Nb.Length - 1
                s = sr.ReadLine()
                ' Slots run from 0 to Nb(i); the values are read from slot 1, so an empty last
                ' slot means the line was short.
                ReDim w(i)(Nb(i))
                Lecture_Gen(s, w(i), Verif, Nb(i))
                ' A line with too few values leaves its last slot Nothing and is refused, so the
                ' form is never half-filled from a short line.
                If Verif = False OrElse w(i)(Nb(i)) Is Nothing Then
                    MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Pont roulant : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            Dim strError As String = "Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine +
                       "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                       "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'appel au module lecture_fichier", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Leaves before anything is applied, so a bad file leaves the form as it was.
            Exit Sub
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try

        ' Indexes and counters are applied before the boxes, so units are set before any displayed
        ' value needs them.
        CbType.SelectedIndex = CInt(w(0)(1)) : CbHC.SelectedIndex = CInt(w(0)(2)) : CbFatigue.SelectedIndex = CInt(w(0)(3))
        Cbbeta3.SelectedIndex = CInt(w(0)(4)) : NudGalP.Value = CInt(w(0)(5)) : Nudmw.Value = CInt(w(0)(6))
        ' Lire takes the value at the given slot and its unit index from the next slot.
        Lire(w(1), 1, TxtQc1, CbPoids10) : Lire(w(1), 3, txtQC2, CbPoids11) : Lire(w(1), 5, txtQh, CbPoids12)
        Lire(w(2), 1, txtL, cblin10) : Lire(w(2), 3, txtemin, Cblin11) : Lire(w(2), 5, txtb, CbLin12) : Lire(w(2), 7, txtLappui, Cblin13)
        Lire(w(3), 1, txtphi1) : Lire(w(3), 2, txtphi4) : Lire(w(3), 3, txtVh, CbV10) : Lire(w(3), 5, TxtPhi2) : Lire(w(3), 6, TxtPhi3) : Lire(w(3), 7, Txtm) : Lire(w(3), 8, Txtdm)
        Lire(w(4), 1, txtPhi5) : Lire(w(4), 2, txtmu) : Lire(w(4), 3, txta, CbLin20)
        Lire(w(5), 1, Txtaext, CbLin31) : Lire(w(5), 3, TxtX, Cblin32) : Lire(w(5), 5, TxtY, Cblin33) : Lire(w(5), 7, Txtalpha, CbAngl30)
        ' CbLin34 must be set before Afficher_Paire, since it converts the stored metres back for
        ' display.
        CbLin34.SelectedIndex = CInt(w(5)(9))
        Lire(w(6), 1, TxtV1, CbV40) : Lire(w(6), 3, TxtSb) : Lire(w(6), 4, TxtPhi7) : Lire(w(6), 5, TxtQsib)
        ' n starts from 1 to match the first value slot of the options line.
        Dim n As Integer = 0
        For Each c In Options()
            n += 1
            ' Checking a radio button clears the others in its container, so states are applied in
            ' file order and the last one wins within a container.
            c.Checked = (w(7)(n) = "1")
        Next
        For j = 1 To 6
            ' ej is read in metres as written; Afficher_Paire converts it back for display.
            ej(j) = CDbl(w(7 + j)(1))
            Couplage_Fixation(j) = CInt(w(7 + j)(2))
            λSL(1, j) = CDbl(w(7 + j)(3))
            λSL(2, j) = CDbl(w(7 + j)(4))
            λST(1, j) = CDbl(w(7 + j)(5))
            λST(2, j) = CDbl(w(7 + j)(6))
        Next
        ' Pair 1 is shown for both the pair and λ panels, replacing what the boxes held.
        Afficher_Paire(1)
        Afficher_Lambda(1)
    End Sub

    ' Remet une valeur lue (et l'indice de son unité qui la suit) dans sa boîte
    Private Sub Lire(w() As String, i As Integer, t As TextBox, Optional cb As ComboBox = Nothing)
        ' The placeholder "vide" becomes an empty box again.
        t.Text = If(w(i) = "vide", "", w(i))
        If cb IsNot Nothing Then cb.SelectedIndex = CInt(w(i + 1))
    End Sub

    '---------------------------------------------- EFFACER ----------------------------------------------
    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click
        ' Every text box is emptied, including those inside containers, and then the φ factors get
        ' their default values.
        Effacer_Boites(Me)
        txtphi1.Text = "1.1"
        txtphi4.Text = "1"
        txtPhi5.Text = "1.2"
        NudGalP.Value = 2
        Nudmw.Value = 2
        ' All options are cleared first, then the defaults are checked, so no option stays from
        ' before the reset.
        For Each c In Options()
            c.Checked = False
        Next
        For Each r In {RbtnPhi2, Rbtnphi2Eval, RbtnPhi3Eval, RbtnAcier, RbtnIsole, RbtnGuidageFlasqueSB, RbtnAlphaCal, RbtnLambdacalcule, RbtnPhi7Direct, RadioButton13}
            r.Checked = True
        Next
        CheckBox1.Checked = True
        ' Running Load again sets the units back and zeroes the per-pair arrays; it must run
        ' before showing pair 1 so the boxes show zeros.
        frmEffPR_Load(sender, e)
        Afficher_Paire(1)
        Afficher_Lambda(1)
        DGV1.Rows.Clear()
        EP1.Clear()
        ' Clearing this makes BtnEdit refuse to open a note until a new calculation is run.
        Note_de_Calcul = ""
    End Sub

    ''' <summary>
    ''' Walks down containers such as tabs and group boxes to reach every nested text box.
    ''' </summary>
    Private Sub Effacer_Boites(parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then c.Text = ""
            ' NumericUpDown children are not visited, so its own inner edit box keeps its value.
            If Not TypeOf c Is NumericUpDown Then Effacer_Boites(c)
        Next
    End Sub

    '---------------------------------------------- AIDES ----------------------------------------------
    Private Sub BtnHlpPhi1_Click(sender As Object, e As EventArgs) Handles BtnHlpPhi1.Click
        ' Sets the shared Aff.FichierAide before showing a new help form; the help buttons differ
        ' only by this number (1 to 6, 8 and 9).
        Dim fAide As New frmAide
        Aff.FichierAide = 1
        fAide.Show()
    End Sub
    Private Sub BtnHlpPhi4_Click(sender As Object, e As EventArgs) Handles BtnHlpPhi4.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 2
        fAide.Show()
    End Sub
    Private Sub BtnHlpHC_Click(sender As Object, e As EventArgs) Handles BtnHlpHC.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 3
        fAide.Show()
    End Sub
    Private Sub BtnHlpemin_Click(sender As Object, e As EventArgs) Handles BtnHlpemin.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 4
        fAide.Show()
    End Sub
    Private Sub BtnHlpPhi5_Click(sender As Object, e As EventArgs) Handles BtnHlpPhi5.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 5
        fAide.Show()
    End Sub
    Private Sub BtnHlpAlpha_Click(sender As Object, e As EventArgs) Handles BtnHlpAlpha.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 6
        fAide.Show()
    End Sub
    Private Sub BtnHlpFatigue_Click(sender As Object, e As EventArgs) Handles BtnHlpFatigue.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 8
        fAide.Show()
    End Sub
    Private Sub BtnHlpCrabe_Click(sender As Object, e As EventArgs) Handles BtnHlpCrabe.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 9
        fAide.Show()
    End Sub

    '---------------------------------------------- OPTIONS ----------------------------------------------
    Private Sub RbtnAlphadir_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAlphadir.CheckedChanged
        ' Typing α directly enables its box and angle unit, and disables the calculated-α group
        ' and the maximum check box.
        Txtalpha.Enabled = RbtnAlphadir.Checked
        CbAngl30.Enabled = RbtnAlphadir.Checked
        GbValAlpha.Enabled = Not RbtnAlphadir.Checked
        ChkbAlphaMaxi.Enabled = Not RbtnAlphadir.Checked
    End Sub

    Private Sub RbtnAutre_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAutre.CheckedChanged
        ' txtmu is enabled only when it is the friction source read by the calculation.
        txtmu.Enabled = RbtnAutre.Checked
    End Sub

    Private Sub RbtnPhi7Direct_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPhi7Direct.CheckedChanged
        ' This handler and the next both fire when the choice changes, and either one leaves
        ' exactly one of the two boxes enabled.
        TxtPhi7.Enabled = RbtnPhi7Direct.Checked
        TxtQsib.Enabled = Not RbtnPhi7Direct.Checked
    End Sub

    Private Sub RbtnPhi7Qsib_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPhi7Qsib.CheckedChanged
        TxtQsib.Enabled = RbtnPhi7Qsib.Checked
        TxtPhi7.Enabled = Not RbtnPhi7Qsib.Checked
    End Sub

    '---------------------------------------------- SAISIE ----------------------------------------------
    Private Sub Saisie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtQc1.KeyPress, txtQC2.KeyPress, txtQh.KeyPress, txtL.KeyPress, txtemin.KeyPress, txtb.KeyPress,
        txtphi1.KeyPress, txtphi4.KeyPress, txtLappui.KeyPress, txtVh.KeyPress, TxtPhi2.KeyPress, TxtPhi3.KeyPress, Txtm.KeyPress, Txtdm.KeyPress, txtPhi5.KeyPress, txtmu.KeyPress,
        txta.KeyPress, Txtaext.KeyPress, TxtX.KeyPress, TxtY.KeyPress, Txtalpha.KeyPress, Txtej.KeyPress, TxtV1.KeyPress, TxtSb.KeyPress, TxtPhi7.KeyPress, TxtQsib.KeyPress
        ' Differs from Lambda_KeyPress only in the third argument, True here, where the λ boxes
        ' accept negative values.
        Gestion_Keypress(e, DirectCast(sender, TextBox), True, False)
    End Sub

    ' Les coefficients λ peuvent être négatifs
    Private Sub Lambda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLs1l.KeyPress, TxtLs2l.KeyPress, TxtLs1T.KeyPress, TxtLs2T.KeyPress
        Gestion_Keypress(e, DirectCast(sender, TextBox), False, False)
    End Sub

    Private Sub Saisie_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtQc1.KeyDown, txtQC2.KeyDown, txtQh.KeyDown, txtL.KeyDown, txtemin.KeyDown, txtphi1.KeyDown, txtphi4.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus forward to the next tab-stop control, wrapping at the end;
            ' SuppressKeyPress keeps the Enter from reaching the box.
            SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
