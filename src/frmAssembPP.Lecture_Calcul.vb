' Moves the data of a beam-to-column end-plate connection between the form's controls and ordered
' parameter lists, and runs saving and calculation from it. Affichage fills the controls from
' lengths in metres and angles in radians, turning them into millimetres and degrees; Lecture does
' the reverse, scaling, clamping and checking each field through Lecture_Zone, Lecture_Effort and
' Lecture_Boulons, which all append to one shared Message and clear one shared Verif flag on
' error. The save button reads the form with Lecture and hands the same values to
' Ecriture_fichier; the calculation button reads with Lecture, turns bolt pitch counts into row
' counts and writes the RTF note before opening it. Affichage and Lecture take the same values in
' the same order (Lecture adds Verif), so a new field must be added to both signatures and to
' every call.
Imports System.IO

Partial Public Class frmAssembPP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every parameter is ByVal, so this routine only writes to controls and never hands values
    ''' back. Enumerated values that match no Case (an unknown connection type, steel grade, bolt
    ''' size or class) leave the matching control as it was rather than clearing it, so stale
    ''' selections from an earlier project can survive a load.
    ''' </summary>
    Private Sub Affichage(ByVal Raide As Boolean, ByVal Assemblage As Integer, ByVal Traversant As Boolean, ByVal Cat_Cisaill As Integer, ByVal Cat_Tract As Integer, ByVal Mod_Prof As Integer, ByVal type_prof As Integer, ByVal thu As Double, ByVal thd As Double, ByVal Ar As Double, ByVal fyC As Integer, ByVal lc As Double, ByVal Mod_Prof_PG As Integer, ByVal type_prof_PG As Integer, ByVal fyPG As Integer, ByVal Mod_Prof_PD As Integer, ByVal type_prof_PD As Integer, ByVal fyPD As Integer, ByVal LbG As Double, ByVal LbD As Double, ByVal kb As Integer, ByVal LjarG As Double, ByVal LjarD As Double, ByVal αG As Double, ByVal αD As Double, ByVal hpG As Double, ByVal bpG As Double, ByVal tpG As Double, ByVal epuG As Double, ByVal epdG As Double, ByVal fyPlG As Integer, ByVal abstG As Double, ByVal abwG As Double, ByVal abscG As Double, ByVal Soudure_AutoG As Boolean, ByVal hpD As Double, ByVal bpD As Double, ByVal tpD As Double, ByVal epuD As Double, ByVal epdD As Double, ByVal fyPlD As Integer, ByVal abstD As Double, ByVal abwD As Double, ByVal abscD As Double, ByVal Soudure_AutoD As Boolean, ByVal fyS As Integer, ByVal Nb1 As Double, ByVal Nb2 As Double, ByVal Nc1 As Double, ByVal Nc2 As Double, ByVal Vb1 As Double, ByVal Vb2 As Double, ByVal Vc1 As Double, ByVal Vc2 As Double, ByVal Mb1 As Double, ByVal Mb2 As Double, ByVal Mc1 As Double, ByVal Mc2 As Double, ByVal Nb1S As Double, ByVal Nb2S As Double, ByVal Vb1S As Double, ByVal Vb2S As Double, ByVal classeG As Double, ByVal DiamG As Double, ByVal nbRG As Integer, ByVal e1G As Double, ByVal e2G As Double, ByVal YG() As Double, ByVal classeD As Double, ByVal DiamD As Double, ByVal nbRD As Integer, ByVal e1D As Double, ByVal e2D As Double, ByVal YD() As Double, ByVal Ks As Double, ByVal µ As Double)
        ' Loop index shared by the size lists and the two bolt grids; each loop sets it again from
        ' its own start value.
        Dim A As Integer

        'Gestion de l'affichage     A partir de fichier data
        '---------------------       --------------------------
        Select Case Assemblage
            Case 1
                Me.RbtnPPG.Checked = True
            Case 2
                Me.RbtnPPD.Checked = True
            Case 3
                Me.RbtnPPbi.Checked = True
        End Select

        ' A Boolean Select has only these two cases, so one of the two radio buttons is always
        ' checked.
        Select Case Traversant
            Case True
                Me.RbtnTraversant.Checked = True
            Case False
                Me.RbtnAboutissant.Checked = True
        End Select

        ' Shear category 1..3 maps to combo item 0..2, the inverse of Lecture's SelectedIndex + 1;
        ' for example category 2 selects item 1.
        Select Case Cat_Cisaill
            Case 1
                Me.CbAttachCisaill.Text = CbAttachCisaill.Items(0).ToString
            Case 2
                Me.CbAttachCisaill.Text = CbAttachCisaill.Items(1).ToString
            Case 3
                Me.CbAttachCisaill.Text = CbAttachCisaill.Items(2).ToString
        End Select

        ' Tension category 1..2 maps to item 0..1 the same way.
        Select Case Cat_Tract
            Case 1
                Me.CbAttachTendue.Text = CbAttachTendue.Items(0).ToString
            Case 2
                Me.CbAttachTendue.Text = CbAttachTendue.Items(1).ToString
        End Select

        ' The column model is 1-based here (1 selects item 0), whereas the beam models further
        ' down use their value directly as the index; Mod_Prof must therefore lie between 1 and
        ' the item count or Items raises an out-of-range exception.
        Me.CBMod.Text = Me.CBMod.Items(Mod_Prof - 1).ToString

        'Chargement des tailles de profilés correspondants au Modèle 
        '-----------------------------------------------------------

        Me.CBDim.Items.Clear()
        ' The size list is cleared just above and rebuilt for the chosen model, so calling this
        ' routine again does not accumulate duplicate sizes. Model 1 has 18 sizes ending at 600;
        ' models 2 and 3 share the same 24 sizes ending at 1000.
        Select Case Mod_Prof
            Case 1
                ' GetUpperBound(0) is 17 for these 18 entries, so the loop adds items 0 to 17 as
                ' strings.
                Dim Dim_prof() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                Dim UB As Integer = Dim_prof.GetUpperBound(0)
                For A = 0 To UB
                    CBDim.Items.Add(CStr(Dim_prof(A)))
                Next
            ' Same list as model 3; both branches must be edited together to keep them identical.
            Case 2
                Dim Dim_prof() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                Dim UB As Integer = Dim_prof.GetUpperBound(0)
                For A = 0 To UB
                    CBDim.Items.Add(CStr(Dim_prof(A)))
                Next
            Case 3
                Dim Dim_prof() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                Dim UB As Integer = Dim_prof.GetUpperBound(0)
                For A = 0 To UB
                    CBDim.Items.Add(CStr(Dim_prof(A)))
                Next
        End Select
        ' The size is written into the text whether or not it appears in the rebuilt list, which
        ' is why the list is filled first.
        CBDim.Text = type_prof.ToString

        ' Stiffener thicknesses and weld are stored in metres and shown in whole millimetres; for
        ' example thu = 0.012 gives "12". When not stiffened the three boxes keep whatever they
        ' held.
        Select Case Raide
            Case False
                Me.RbtnNonRaidie.Checked = True
            Case True
                Me.RbtnRaidie.Checked = True
                Me.TxtThu.Text = (thu * 1000).ToString("#0")
                Me.TxtThd.Text = (thd * 1000).ToString("#0")
                Me.txtAr.Text = (Ar * 1000).ToString("#0")
        End Select

        ' Column yield strength in MPa maps to the grade list: 235, 275, 355, 420, 460 become
        ' indexes 0 to 4. Lecture reads it back by index through Nuances, so this order must match
        ' that table.
        Select Case fyC
            Case 235
                CBacierC.SelectedIndex = 0
            Case 275
                CBacierC.SelectedIndex = 1
            Case 355
                CBacierC.SelectedIndex = 2
            Case 420
                CBacierC.SelectedIndex = 3
            Case 460
                CBacierC.SelectedIndex = 4
        End Select

        'Affichage Colonne
        '------------------
        Me.txtEtage.Text = lc.ToString("#0.000")

        '--------------------------------------------------------------------------------------------------------
        'Affichage PoutreG
        If Assemblage = 1 Or Assemblage = 3 Then
            ' The left-beam controls are shown only when a left beam exists (type 1 or 3); the
            ' Else branch below hides exactly the same set, so a control added to one branch must
            ' be added to the other.
            Me.LblOng3_PtreG.Visible = True

            Me.CBModPG.Visible = True
            Me.LblOng3_PtreG_Type.Visible = True
            Me.CBDimPG.Visible = True
            ' Unlike the column, the beam model value is the item index itself: 0 is the first
            ' entry, which Lecture treats as no beam, so Mod_Prof_PG = 2 selects item 2.
            Me.CBModPG.Text = Me.CBModPG.Items(Mod_Prof_PG).ToString

            Me.CBDimPG.Items.Clear()
            ' Model 0 leaves the size list empty and blank; models 1 to 3 use the same size lists
            ' as the column.
            Select Case Mod_Prof_PG
                Case 0
                    Me.CBDimPG.Text = ""
                Case 1
                    Dim Dim_prof_PG() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                    Dim UB As Integer = Dim_prof_PG.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPG.Items.Add(CStr(Dim_prof_PG(A)))
                    Next
                    ' The size text is set only after its list is filled, for the same reason as
                    ' for the column.
                    CBDimPG.Text = type_prof_PG.ToString
                Case 2
                    Dim Dim_prof_PG() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                    Dim UB As Integer = Dim_prof_PG.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPG.Items.Add(CStr(Dim_prof_PG(A)))
                    Next
                    CBDimPG.Text = type_prof_PG.ToString
                Case 3
                    Dim Dim_prof_PG() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                    Dim UB As Integer = Dim_prof_PG.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPG.Items.Add(CStr(Dim_prof_PG(A)))
                    Next
                    CBDimPG.Text = type_prof_PG.ToString
            End Select


            Me.LblOng3_PtreG_Acier.Visible = True
            Me.CbAcierPG.Visible = True
            ' Left beam steel grade, same 235..460 to index 0..4 mapping as the column.
            Select Case fyPG
                Case 235
                    CbAcierPG.SelectedIndex = 0
                Case 275
                    CbAcierPG.SelectedIndex = 1
                Case 355
                    CbAcierPG.SelectedIndex = 2
                Case 420
                    CbAcierPG.SelectedIndex = 3
                Case 460
                    CbAcierPG.SelectedIndex = 4
            End Select

            Me.LblOng3_PtreG_Angle.Visible = True
            Me.LblOng3_PtreG_Angle_degre.Visible = True
            Me.txtAlphaG.Visible = True
            ' Haunch angle is kept in radians and shown in degrees with two decimals; for example
            ' 0.174533 rad × 180 / π gives "10.00".
            Me.txtAlphaG.Text = (αG * 180 / Math.PI).ToString("#0.00")

            Me.LblOng3_PtreG_Jarret.Visible = True
            Me.LblOng3_PtreG_Jarret_mm.Visible = True
            Me.txtLjarG.Visible = True
            ' Haunch length in metres shown in millimetres; 0.45 becomes "450".
            Me.txtLjarG.Text = (LjarG * 1000).ToString("#0")

            Me.LblOng3_PtreG_Portee.Visible = True
            Me.LblOng3_PtreG_Portee_m.Visible = True
            Me.TxtLbG.Visible = True
            ' The span is kept and shown in metres with three decimals, with no unit conversion,
            ' unlike the plate and haunch lengths.
            Me.TxtLbG.Text = (LbG).ToString("#0.000")
        Else
            ' Masquage poutre gauche
            Me.LblOng3_PtreG.Visible = False
            ' Hiding leaves the values in these controls untouched; Lecture still reads them, but
            ' with CoteG false none of them is mandatory.
            Me.CBModPG.Visible = False
            Me.LblOng3_PtreG_Type.Visible = False
            Me.CBDimPG.Visible = False
            Me.LblOng3_PtreG_Acier.Visible = False
            Me.CbAcierPG.Visible = False
            Me.LblOng3_PtreG_Angle.Visible = False
            Me.LblOng3_PtreG_Angle_degre.Visible = False
            Me.txtAlphaG.Visible = False
            Me.LblOng3_PtreG_Jarret.Visible = False
            Me.LblOng3_PtreG_Jarret_mm.Visible = False
            Me.txtLjarG.Visible = False
            Me.LblOng3_PtreG_Portee.Visible = False
            Me.LblOng3_PtreG_Portee_m.Visible = False
            Me.TxtLbG.Visible = False
        End If

        '-------------------------------------------------------------------------------------------------------

        'Affichage PoutreD
        If Assemblage = 2 Or Assemblage = 3 Then
            ' Mirror of the left-beam block for the right beam, shown for connection types 2 and
            ' 3.
            Me.LblOng3_PtreD.Visible = True
            Me.CBModPD.Visible = True
            Me.LblOng3_PtreD_Type.Visible = True
            Me.CBDimPD.Visible = True
            ' Zero-based model index, as on the left side.
            Me.CBModPD.Text = Me.CBModPD.Items(Mod_Prof_PD).ToString

            Me.CBDimPD.Items.Clear()
            ' Model 0 blanks the size; models 2 and 3 share the long list.
            Select Case Mod_Prof_PD
                Case 0
                    Me.CBDimPD.Text = ""
                Case 1
                    Dim Dim_prof_PD() As Integer = {80, 100, 120, 140, 160, 180, 200, 220, 240, 270, 300, 330, 360, 400, 450, 500, 550, 600}
                    Dim UB As Integer = Dim_prof_PD.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPD.Items.Add(CStr(Dim_prof_PD(A)))
                    Next
                    CBDimPD.Text = type_prof_PD.ToString
                Case 2
                    Dim Dim_prof_PD() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                    Dim UB As Integer = Dim_prof_PD.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPD.Items.Add(CStr(Dim_prof_PD(A)))
                    Next
                    CBDimPD.Text = type_prof_PD.ToString
                Case 3
                    Dim Dim_prof_PD() As Integer = {100, 120, 140, 160, 180, 200, 220, 240, 260, 280, 300, 320, 340, 360, 400, 450, 500, 550, 600, 650, 700, 800, 900, 1000}
                    Dim UB As Integer = Dim_prof_PD.GetUpperBound(0)
                    For A = 0 To UB
                        CBDimPD.Items.Add(CStr(Dim_prof_PD(A)))
                    Next
                    CBDimPD.Text = type_prof_PD.ToString
            End Select

            Me.LblOng3_PtreD_Acier.Visible = True
            Me.CbAcierPD.Visible = True
            ' Right beam steel grade, same mapping as the other grade lists.
            Select Case fyPD
                Case 235
                    CbAcierPD.SelectedIndex = 0
                Case 275
                    CbAcierPD.SelectedIndex = 1
                Case 355
                    CbAcierPD.SelectedIndex = 2
                Case 420
                    CbAcierPD.SelectedIndex = 3
                Case 460
                    CbAcierPD.SelectedIndex = 4
            End Select

            Me.LblOng3_PtreD_Angle.Visible = True
            Me.LblOng3_PtreD_Angle_degre.Visible = True
            Me.txtAlphaD.Visible = True
            ' Radians to degrees, two decimals.
            Me.txtAlphaD.Text = (αD * 180 / Math.PI).ToString("#0.00")

            Me.LblOng3_PtreD_Jarret.Visible = True
            Me.LblOng3_PtreD_Jarret_mm.Visible = True
            Me.txtLjarD.Visible = True
            ' Metres to whole millimetres.
            Me.txtLjarD.Text = (LjarD * 1000).ToString("#0")

            Me.LblOng3_PtreD_Portee.Visible = True
            Me.LblOng3_PtreD_Portee_m.Visible = True
            Me.TxtLbD.Visible = True
            ' Span in metres, three decimals.
            Me.TxtLbD.Text = (LbD).ToString("#0.000")
        Else
            'Masquage Poutre Droite
            Me.LblOng3_PtreD.Visible = False
            ' Hidden controls keep their values; Lecture only stops requiring them when CoteD is
            ' false.
            Me.CBModPD.Visible = False
            Me.LblOng3_PtreD_Type.Visible = False
            Me.CBDimPD.Visible = False
            Me.LblOng3_PtreD_Acier.Visible = False
            Me.CbAcierPD.Visible = False
            Me.LblOng3_PtreD_Angle.Visible = False
            Me.LblOng3_PtreD_Angle_degre.Visible = False
            Me.txtAlphaD.Visible = False
            Me.LblOng3_PtreD_Jarret.Visible = False
            Me.LblOng3_PtreD_Jarret_mm.Visible = False
            Me.txtLjarD.Visible = False
            Me.LblOng3_PtreD_Portee.Visible = False
            Me.LblOng3_PtreD_Portee_m.Visible = False
            Me.TxtLbD.Visible = False
        End If

        'Affichage Raidisseur
        If Raide = True Then
            ' Same stiffener display as the first Raide block: metres shown in whole millimetres.
            RbtnRaidie.Checked = True
            Me.TxtThu.Text = (thu * 1000).ToString("#0")
            Me.TxtThd.Text = (thd * 1000).ToString("#0")
            Me.txtAr.Text = (Ar * 1000).ToString("#0")
        Else
            ' thu, thd and Ar are ByVal copies, so setting them to zero changes nothing outside
            ' this routine.
            RbtnNonRaidie.Checked = True
            thu = 0
            thd = 0
            Ar = 0
        End If

        'Affichage onglet Rigidités
        Select Case kb
            ' Bolt stiffness 8 or 25 picks its radio button; any other value falls back to 25, the
            ' same default Lecture gives when the 8 button is not checked.
            Case 8
                Me.RbtnRig8.Checked = True
            Case 25
                Me.RbtnRig25.Checked = True
            Case Else
                Me.RbtnRig25.Checked = True
        End Select


        ''Flan poutre gauche
        Me.txtHpg.Text = (hpG * 1000).ToString("#0")
        ' End-plate sizes are shown for both sides whatever the connection type; all are stored in
        ' metres and shown rounded to whole millimetres, e.g. tpG = 0.02 gives "20".
        Me.txtbpG.Text = (bpG * 1000).ToString("#0")
        Me.TxttpG.Text = (tpG * 1000).ToString("#0")
        Me.txtEpuG.Text = (epuG * 1000).ToString("#0")
        Me.txtEpdG.Text = (epdG * 1000).ToString("#0")
        ' Left plate steel grade, 235..460 to index 0..4.
        Select Case fyPlG
            Case 235
                Me.cbacierPlG.SelectedIndex = 0
            Case 275
                Me.cbacierPlG.SelectedIndex = 1
            Case 355
                Me.cbacierPlG.SelectedIndex = 2
            Case 420
                Me.cbacierPlG.SelectedIndex = 3
            Case 460
                Me.cbacierPlG.SelectedIndex = 4
        End Select
        ' With automatic welding only the check box is set and the throat boxes keep their
        ' previous text; Lecture then ignores them and returns zeros.
        If Soudure_AutoG = True Then
            Me.chkbSoudAutoG.Checked = True
        Else
            ' Soudure manuelle
            Me.chkbSoudAutoG.Checked = False
            ' Manual weld throats, metres shown in whole millimetres.
            Me.txtabStG.Text = (abstG * 1000).ToString("#0")
            Me.txtabwG.Text = (abwG * 1000).ToString("#0")
            Me.txtabScG.Text = (abscG * 1000).ToString("#0")
        End If

        'Flan poutre droite
        Me.txtHpD.Text = (hpD * 1000).ToString("#0")
        ' Right plate, same conversions as the left one.
        Me.txtbpD.Text = (bpD * 1000).ToString("#0")
        Me.txttpD.Text = (tpD * 1000).ToString("#0")
        Me.txtEpuD.Text = (epuD * 1000).ToString("#0")
        Me.txtEpdD.Text = (epdD * 1000).ToString("#0")
        Select Case fyPlD
            Case 235
                Me.cbacierPlD.SelectedIndex = 0
            Case 275
                Me.cbacierPlD.SelectedIndex = 1
            Case 355
                Me.cbacierPlD.SelectedIndex = 2
            Case 420
                Me.cbacierPlD.SelectedIndex = 3
            Case 460
                Me.cbacierPlD.SelectedIndex = 4
        End Select
        ' Same automatic/manual weld rule as the left plate.
        If Soudure_AutoD = True Then
            Me.chkbSoudAutoD.Checked = True
        Else
            ' Soudure manuelle
            Me.chkbSoudAutoD.Checked = False
            Me.txtabStD.Text = (abstD * 1000).ToString("#0")
            Me.txtabwD.Text = (abwD * 1000).ToString("#0")
            Me.txtabScD.Text = (abscD * 1000).ToString("#0")
        End If
        'acier soudure
        Select Case fyS
            ' Weld metal grade, same 235..460 mapping.
            Case 235
                Me.CBacierS.SelectedIndex = 0
            Case 275
                Me.CBacierS.SelectedIndex = 1
            Case 355
                Me.CBacierS.SelectedIndex = 2
            Case 420
                Me.CBacierS.SelectedIndex = 3
            Case 460
                Me.CBacierS.SelectedIndex = 4
        End Select

        'Efforts
        Me.txtNb1.Text = Nb1.ToString("#,##0.0")
        ' Forces are shown with thousands grouping and one decimal; Lecture_Effort reads them back
        ' with IsNumeric so the grouping separator does not make them fail.
        Me.TxtVb1.Text = Vb1.ToString("#,##0.0")
        Me.txtMb1.Text = Mb1.ToString("#,##0.0")
        Me.txtNb1S.Text = Nb1S.ToString("#,##0.0")
        Me.txtVb1S.Text = Vb1S.ToString("#,##0.0")

        Me.txtNb2.Text = Nb2.ToString("#,##0.0")
        Me.TxtVb2.Text = Vb2.ToString("#,##0.0")
        Me.txtMb2.Text = Mb2.ToString("#,##0.0")
        Me.txtNb2S.Text = Nb2S.ToString("#,##0.0")
        Me.txtVb2S.Text = Vb2S.ToString("#,##0.0")

        ' Column forces at both ends, same format as the beam forces.
        Me.TxtNc2.Text = Nc2.ToString("#,##0.0")
        Me.txtVc2.Text = Vc2.ToString("#,##0.0")
        Me.TxtMc2.Text = Mc2.ToString("#,##0.0")
        Me.TxtNc1.Text = Nc1.ToString("#,##0.0")
        Me.txtVc1.Text = Vc1.ToString("#,##0.0")
        Me.TxtMc1.Text = Mc1.ToString("#,##0.0")

        'GROUPEG----------------------------------
        Select Case DiamG * 1000
            ' The diameter arrives in metres and is compared in millimetres after multiplying by
            ' 1000, so 0.020 gives 20 and selects item 4; a size outside the nine listed leaves
            ' the box unchanged.
            Case 12
                Me.CbBoulonG.Text = CbBoulonG.Items(0).ToString
            Case 14
                Me.CbBoulonG.Text = CbBoulonG.Items(1).ToString
            Case 16
                Me.CbBoulonG.Text = CbBoulonG.Items(2).ToString
            Case 18
                Me.CbBoulonG.Text = CbBoulonG.Items(3).ToString
            Case 20
                Me.CbBoulonG.Text = CbBoulonG.Items(4).ToString
            Case 22
                Me.CbBoulonG.Text = CbBoulonG.Items(5).ToString
            Case 24
                Me.CbBoulonG.Text = CbBoulonG.Items(6).ToString
            Case 27
                Me.CbBoulonG.Text = CbBoulonG.Items(7).ToString
            Case 30
                Me.CbBoulonG.Text = CbBoulonG.Items(8).ToString
        End Select
        ' Bolt class is compared as a Double against the listed classes; 8.8 selects item 5.
        ' Lecture rebuilds this number from the item text by removing "HR".
        Select Case classeG
            Case 4.6
                Me.CbClasseG.Text = CbClasseG.Items(0).ToString
            Case 4.8
                Me.CbClasseG.Text = CbClasseG.Items(1).ToString
            Case 5.6
                Me.CbClasseG.Text = CbClasseG.Items(2).ToString
            Case 5.8
                Me.CbClasseG.Text = CbClasseG.Items(3).ToString
            Case 6.8
                Me.CbClasseG.Text = CbClasseG.Items(4).ToString
            Case 8.8
                Me.CbClasseG.Text = CbClasseG.Items(5).ToString
            Case 10.9
                Me.CbClasseG.Text = CbClasseG.Items(6).ToString
        End Select
        ' Edge distances in metres shown in whole millimetres.
        Me.txte1G.Text = (e1G * 1000).ToString("#0")
        Me.txte2G.Text = (e2G * 1000).ToString("#0")
        ' The grid holds one row per pitch; the count read from the file or form is used as is,
        ' without the + 1 that BtnCalcul adds before calculating.
        With Me.DVG1
            ' Setting RowCount adds or removes rows to match, so rows from a previous project do
            ' not remain.
            .RowCount = nbRG
            For A = 1 To nbRG
                ' The first column is a fixed label "Y1", "Y2" … and is locked so only the value
                ' column can be edited.
                DVG1.Item(0, A - 1).Value = "Y" & A
                DVG1.Rows(A - 1).Cells(0).ReadOnly = True
                ' YG is read from index 1, so YG(0) is never shown; for A = 1 to nbRG the array
                ' must have at least nbRG + 1 elements. Pitches are in metres and shown in
                ' millimetres.
                DVG1.Item(1, A - 1).Value = (YG(A) * 1000).ToString("#0")
            Next
        End With

        'GROUPED----------------------------------
        Select Case DiamD * 1000
            ' Right-hand bolt diameter, same metres-to-millimetres lookup as the left group.
            Case 12
                Me.CbBoulonD.Text = CbBoulonD.Items(0).ToString
            Case 14
                Me.CbBoulonD.Text = CbBoulonD.Items(1).ToString
            Case 16
                Me.CbBoulonD.Text = CbBoulonD.Items(2).ToString
            Case 18
                Me.CbBoulonD.Text = CbBoulonD.Items(3).ToString
            Case 20
                Me.CbBoulonD.Text = CbBoulonD.Items(4).ToString
            Case 22
                Me.CbBoulonD.Text = CbBoulonD.Items(5).ToString
            Case 24
                Me.CbBoulonD.Text = CbBoulonD.Items(6).ToString
            Case 27
                Me.CbBoulonD.Text = CbBoulonD.Items(7).ToString
            Case 30
                Me.CbBoulonD.Text = CbBoulonD.Items(8).ToString
        End Select
        ' Right-hand bolt class, same lookup as the left group.
        Select Case classeD
            Case 4.6
                Me.CbClasseD.Text = CbClasseD.Items(0).ToString
            Case 4.8
                Me.CbClasseD.Text = CbClasseD.Items(1).ToString
            Case 5.6
                Me.CbClasseD.Text = CbClasseD.Items(2).ToString
            Case 5.8
                Me.CbClasseD.Text = CbClasseD.Items(3).ToString
            Case 6.8
                Me.CbClasseD.Text = CbClasseD.Items(4).ToString
            Case 8.8
                Me.CbClasseD.Text = CbClasseD.Items(5).ToString
            Case 10.9
                Me.CbClasseD.Text = CbClasseD.Items(6).ToString
        End Select
        Me.txte1D.Text = (e1D * 1000).ToString("#0")
        Me.txte2D.Text = (e2D * 1000).ToString("#0")
        ' Same pitch grid layout as the left group: locked label column, values from index 1,
        ' shown in millimetres.
        With Me.DVG2
            .RowCount = nbRD
            For A = 1 To nbRD
                DVG2.Item(0, A - 1).Value = "Y" & A
                DVG2.Rows(A - 1).Cells(0).ReadOnly = True
                DVG2.Item(1, A - 1).Value = (YD(A) * 1000).ToString("#0")
            Next
        End With

        'Affichage coefficients de sécurité
        Me.txtKs.Text = (Ks).ToString("#0.00")
        ' Safety and friction coefficients have no unit conversion and are shown with two
        ' decimals.
        Me.txtMu.Text = (µ).ToString("#0.00")

    End Sub

    ''' <summary>
    ''' Saves the project currently on the form. The form is read through Lecture and written
    ''' through Ecriture_fichier with the same ordered values, so anything that cannot be read stops
    ''' the save before a file is written.
    ''' </summary>
    Private Sub BtnSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSauvegarde.Click
        ' The local declarations below only receive what Lecture writes into them through ByRef
        ' and are then passed on unchanged.
        Dim SFD = New SaveFileDialog()
        Dim fichier As String
        Dim Raide As Boolean
        ' Must start True because Lecture only ever sets it to False; despite its name it carries
        ' Lecture's overall read status.
        Dim sect_raide As Boolean = True
        Dim Assemblage As Integer
        Dim Traversant As Boolean
        Dim Cat_Cisaillement As Integer
        Dim Cat_Tract As Integer
        Dim Mod_Prof As Integer
        Dim type_prof As Integer          'Nom du profilé
        Dim thu, thd, Ar As Double


        Dim acier_c As Integer                      'acier colonne
        Dim lc As Double                            'Longueur de la colonne

        Dim Mod_Prof_PG As Integer                  'Modèle du profilé
        Dim type_prof_PG As Integer                 'Nom du profilé
        Dim Lb_PG As Double                         'longueur de la poutre gauche
        Dim Ljar_PG As Double                       'Longueur jarret en Gauche
        Dim alpha_PG As Double                      'Angle du jarret
        Dim fy_PG As Integer                        'Acier de la poutre gauche
        Dim Mod_Prof_PD As Integer                  'Modèle du profilé
        Dim type_prof_PD As Integer                 'Nom du profilé     
        Dim Lb_PD As Double                         'longueur de la poutre droite
        Dim Ljar_PD As Double                       'Longueur jarret en droite
        Dim alpha_PD As Double                      'Angle du jarret
        Dim fy_PD As Integer                        'Acier de la poutre droite

        Dim kb As Integer

        Dim hpg, bpg, tpg, epug, epdg As Double   'Flan poutre gauche
        Dim hpd, bpd, tpd, epud, epdd As Double     'Flan poutre droite
        Dim fyPlG As Integer               'Limite nuance acier platine de gauche
        Dim fyPlD As Integer               'Limite nuance acier platine de droite
        Dim abstg As Double               'Un cordon d'angle en mm /tranche
        Dim abscg As Double               'Un cordon d'angle en mm /tranche comprimée
        Dim abwg As Double               'Un cordon d'amgle en mm / âme
        Dim abstd As Double
        Dim abscd As Double
        Dim abwd As Double
        Dim Soudure_Auto_g As Boolean       'Soudure automtique ou manuelle
        Dim Soudure_Auto_d As Boolean

        Dim fyS As Integer
        Dim Nb1, Nb2, Nc1, Nc2 As Double
        Dim Vb1, Vb2, Vc1, Vc2 As Double
        Dim Mb1, Mb2, Mc1, Mc2 As Double
        Dim Nb1S, Nb2S, Vb1S, Vb2S As Double

        Dim classeG As Double       'Classe de boulons
        Dim Diam_bG As Double       'Diamètre du boulon
        Dim nbRG As Integer         'nb de rangée de boulons
        Dim e1G, e2G As Double      'Pinces verticales
        ' Lecture replaces these one-element arrays with ReDim, so the initial size does not
        ' matter.
        Dim YG(1) As Double           'Bras de levier à passer en m

        Dim classeD As Double       'Classe de boulons
        Dim Diam_bD As Double       'Diamètre du boulon
        Dim nbRD As Integer    'nb de rangée de boulons
        Dim e1D, e2D As Double    'Pinces verticales
        Dim YD(1) As Double      'Bras de levier à passer en m

        Dim Ks, µ As Double

        SFD.Title = "Enregistrer le projet sous ..."
        ' Starts in a Data folder placed beside the parent of the current working directory, so
        ' the start folder changes if the working directory changes.
        SFD.InitialDirectory = IO.Directory.GetParent(IO.Directory.GetCurrentDirectory).ToString + "\Data"      'Répertoire de travail
        SFD.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
        SFD.FilterIndex = 1
        SFD.RestoreDirectory = True
        ' The dialog result is not tested; a cancel is detected instead through the file name
        ' still being empty.
        SFD.ShowDialog()
        ' An empty FileName means no file was chosen, and nothing is read or written.
        If Not SFD.FileName = "" Then
            ' nbRG and nbRD come back as grid row counts (pitches) and are saved that way; only
            ' the calculation turns them into bolt-row counts.
            Lecture(Raide, Assemblage, Traversant, Cat_Cisaillement, Cat_Tract, Mod_Prof, type_prof, thu, thd, Ar, acier_c, lc, Mod_Prof_PG, type_prof_PG, fy_PG, Mod_Prof_PD, type_prof_PD, fy_PD, Lb_PG, Lb_PD, kb, Ljar_PG, Ljar_PD, alpha_PG, alpha_PD, hpg, bpg, tpg, epug, epdg, fyPlG, abstg, abwg, abscg, Soudure_Auto_g, hpd, bpd, tpd, epud, epdd, fyPlD, abstd, abwd, abscd, Soudure_Auto_d, fyS, Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S, classeG, Diam_bG, nbRG, e1G, e2G, YG, classeD, Diam_bD, nbRD, e1D, e2D, YD, Ks, µ, sect_raide)
            ' Any read defect has already been reported in Lecture's single message box, so the
            ' save simply stops here without writing a file.
            If sect_raide = False Then
                Exit Sub
            End If
            ' Ecriture_fichier receives the chosen path and every value in the same order as
            ' Lecture and Affichage.
            fichier = SFD.FileName
            '-------------------------------------------------
            'sauvegarde du fichier avec assemblage En cours   
            Ecriture_fichier(fichier, Raide, Assemblage, Traversant, Cat_Cisaillement, Cat_Tract, Mod_Prof, type_prof, thu, thd, Ar, acier_c, lc, Mod_Prof_PG, type_prof_PG, fy_PG, Mod_Prof_PD, type_prof_PD, fy_PD, Lb_PG, Lb_PD, kb, Ljar_PG, Ljar_PD, alpha_PG, alpha_PD, hpg, bpg, tpg, epug, epdg, fyPlG, abstg, abwg, abscg, Soudure_Auto_g, hpd, bpd, tpd, epud, epdd, fyPlD, abstd, abwd, abscd, Soudure_Auto_d, fyS, Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S, classeG, Diam_bG, nbRG, e1G, e2G, YG, classeD, Diam_bD, nbRD, e1D, e2D, YD, Ks, µ)
        End If
    End Sub

    ''' <summary>
    ''' Lit la fiche, écrit l'en-tête puis le calcul de l'assemblage poteau-poutre dans une note RTF
    ''' enregistrée dans Aff.msgResult et affichée par l'éditeur. Seul le cas d'une poutre à droite
    ''' (RbtnPPD, Assemblage = 2) est proposé sur la fiche.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        ' Starts True because Lecture and the calculation can only clear it.
        Dim Verif As Boolean = True
        Dim Raide, Traversant, Soudure_AutoG, Soudure_AutoD As Boolean
        Dim Assemblage, Cat_Cisaill, Cat_Tract, Mod_Prof, type_prof, fyC, Mod_Prof_PG, type_prof_PG, fyPG, Mod_Prof_PD, type_prof_PD, fyPD, kb, fyPlG, fyPlD, fyS, nbRG, nbRD As Integer
        Dim thu, thd, Ar, lc, LbG, LbD, LjarG, LjarD, αG, αD As Double
        Dim hpG, bpG, tpG, epuG, epdG, abstG, abwG, abscG As Double
        Dim hpD, bpD, tpD, epuD, epdD, abstD, abwD, abscD As Double
        Dim Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S As Double
        Dim classeG, DiamG, e1G, e2G, classeD, DiamD, e1D, e2D, Ks, µ As Double
        Dim YG(1) As Double
        Dim YD(1) As Double
        Dim strFichRtf, strFichDBreel As String

        ' Lecture catches its own exceptions and reports them through Verif; this outer block
        ' covers the calculation, the RTF generation, the file write and the editor.
        Try
            'Lecture des données écran
            Lecture(Raide, Assemblage, Traversant, Cat_Cisaill, Cat_Tract, Mod_Prof, type_prof, thu, thd, Ar, fyC, lc, Mod_Prof_PG, type_prof_PG, fyPG, Mod_Prof_PD, type_prof_PD, fyPD, LbG, LbD, kb, LjarG, LjarD, αG, αD, hpG, bpG, tpG, epuG, epdG, fyPlG, abstG, abwG, abscG, Soudure_AutoG, hpD, bpD, tpD, epuD, epdD, fyPlD, abstD, abwD, abscD, Soudure_AutoD, fyS, Nb1, Nb2, Nc1, Nc2, Vb1, Vb2, Vc1, Vc2, Mb1, Mb2, Mc1, Mc2, Nb1S, Nb2S, Vb1S, Vb2S, classeG, DiamG, nbRG, e1G, e2G, YG, classeD, DiamD, nbRD, e1D, e2D, YD, Ks, µ, Verif)
            ' Lecture has already shown the list of defects, so nothing more is reported here.
            If Verif = False Then Exit Sub

            ' La grille donne les pas entre rangées : n pas font n + 1 rangées de boulons, Y(1..n)
            ' restant les pas (Lecture a dimensionné Y à n + 2 éléments).
            nbRG = nbRG + 1
            nbRD = nbRD + 1

            'Note de calcul
            Dim WriterRtf As New StringWriter
            ' The RTF note is built in memory in a StringWriter and is only written to disk after
            ' Generate.
            Dim ReportRtf As New To_Rtf.RtfAnsiTextWriter(WriterRtf, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
            ' The header is written first so that it sits at the top of the note, ahead of the
            ' calculation text.
            Entete_Assemblage_Poteau_Poutre(ReportRtf)
            ' Arguments nommés : l'ordre du calcul diffère de celui d'Affichage (lc avant fyC, kb après
            ' LbD, catégories à la fin).
            Assemblage_Poteau_Poutre_Precontraint(Assemblage:=Assemblage, Traversant:=Traversant, Raide:=Raide, Mod_Prof:=Mod_Prof, type_prof:=type_prof, thu:=thu, thd:=thd, Ar:=Ar, lc:=lc, fyC:=fyC,
                                                  Mod_Prof_PG:=Mod_Prof_PG, type_prof_PG:=type_prof_PG, lbg:=LbG, fyPG:=fyPG, Mod_Prof_PD:=Mod_Prof_PD, type_prof_PD:=type_prof_PD, lbd:=LbD, kb:=kb, fyPD:=fyPD,
                                                  LjarG:=LjarG, LjarD:=LjarD, αG:=αG, αD:=αD, hpG:=hpG, bpG:=bpG, tpG:=tpG, epuG:=epuG, epdG:=epdG, fyPlG:=fyPlG, abstG:=abstG, abwG:=abwG, abscG:=abscG, Soudure_AutoG:=Soudure_AutoG,
                                                  hpD:=hpD, bpD:=bpD, tpD:=tpD, epuD:=epuD, epdD:=epdD, fyPlD:=fyPlD, abstD:=abstD, abwD:=abwD, abscD:=abscD, Soudure_AutoD:=Soudure_AutoD, fyS:=fyS,
                                                  Nb1:=Nb1, Nb2:=Nb2, Nc1:=Nc1, Nc2:=Nc2, Vb1:=Vb1, Vb2:=Vb2, Vc1:=Vc1, Vc2:=Vc2, Mb1:=Mb1, Mb2:=Mb2, Mc1:=Mc1, Mc2:=Mc2, Nb1S:=Nb1S, Nb2S:=Nb2S, Vb1S:=Vb1S, Vb2S:=Vb2S,
                                                  classeG:=classeG, DiamG:=DiamG, nbRG:=nbRG, e1G:=e1G, e2G:=e2G, yG:=YG, classeD:=classeD, DiamD:=DiamD, nbRD:=nbRD, e1D:=e1D, e2D:=e2D, yD:=YD,
                                                  Ks:=Ks, µ:=µ, Cat_Cisaill:=Cat_Cisaill, Cat_Tract:=Cat_Tract, Verif:=Verif, rtf:=ReportRtf)
            ' Le calcul s'arrête en chemin (semelle de poutre de classe 4 par exemple) : la note
            ' partielle est tout de même écrite et ouverte.
            If Verif = False Then
                ' The message points to the note, which still receives what was written before the
                ' calculation stopped.
                MessageBox.Show("Le calcul n'a pu être mené à bout!" & Environment.NewLine &
                                "Voir détail dans la note de calcul.",
                                "Calculette Métal - module Assemblage : note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Generate completes the RTF in the StringWriter; WriterRtf.ToString is only read
            ' after this call.
            ReportRtf.Generate()
            ' The file name carries the current date and time through Mise_en_Forme_date, so each
            ' calculation writes a new note instead of replacing the previous one.
            strFichRtf = "Ndc_Assemblage_PP_" & Mise_en_Forme_date(CStr(Date.Now)) & ".rtf"
            strFichDBreel = Aff.msgResult & "\" & strFichRtf
            ' The note is saved in the folder held by Aff.msgResult; the editor is then opened on
            ' that saved path.
            File.WriteAllText(strFichDBreel, WriterRtf.ToString())
            Dim fEditeur As New Editeur.frmEdit
            ' The editor opens the saved file path rather than the in-memory text, so the write
            ' above must succeed first.
            fEditeur.Affichage_frmEdit(strFichDBreel)
        Catch ex As Exception
            ' Any exception in the calculation, note writing or editor is reported here, and no
            ' note is opened.
            Message_Calcul_Non_Execute(ex, "Calculette Métal :  Calcul assemblage poteau-poutre")
        End Try
    End Sub


    ''' <summary>
    ''' Inverse d'Affichage : lit la fiche dans les valeurs passées ByRef, dans le même ordre
    ''' qu'Initialisation, plus Verif. Longueurs saisies en mm rendues en m (division par 1000 :
    ''' les routines de calcul comparent diam*1000 exactement), angles en degrés rendus en radians,
    ''' portées et hauteur d'étage déjà en m. Une valeur obligatoire du côté actif manquante ou non
    ''' numérique est marquée par EP1 et met Verif à False ; les zones vides facultatives valent 0.
    ''' </summary>
    Private Sub Lecture(ByRef Raide As Boolean, ByRef Assemblage As Integer, ByRef Traversant As Boolean, ByRef Cat_Cisaill As Integer, ByRef Cat_Tract As Integer, ByRef Mod_Prof As Integer, ByRef type_prof As Integer, ByRef thu As Double, ByRef thd As Double, ByRef Ar As Double, ByRef fyC As Integer, ByRef lc As Double, ByRef Mod_Prof_PG As Integer, ByRef type_prof_PG As Integer, ByRef fyPG As Integer, ByRef Mod_Prof_PD As Integer, ByRef type_prof_PD As Integer, ByRef fyPD As Integer, ByRef LbG As Double, ByRef LbD As Double, ByRef kb As Integer, ByRef LjarG As Double, ByRef LjarD As Double, ByRef αG As Double, ByRef αD As Double, ByRef hpG As Double, ByRef bpG As Double, ByRef tpG As Double, ByRef epuG As Double, ByRef epdG As Double, ByRef fyPlG As Integer, ByRef abstG As Double, ByRef abwG As Double, ByRef abscG As Double, ByRef Soudure_AutoG As Boolean, ByRef hpD As Double, ByRef bpD As Double, ByRef tpD As Double, ByRef epuD As Double, ByRef epdD As Double, ByRef fyPlD As Integer, ByRef abstD As Double, ByRef abwD As Double, ByRef abscD As Double, ByRef Soudure_AutoD As Boolean, ByRef fyS As Integer, ByRef Nb1 As Double, ByRef Nb2 As Double, ByRef Nc1 As Double, ByRef Nc2 As Double, ByRef Vb1 As Double, ByRef Vb2 As Double, ByRef Vc1 As Double, ByRef Vc2 As Double, ByRef Mb1 As Double, ByRef Mb2 As Double, ByRef Mc1 As Double, ByRef Mc2 As Double, ByRef Nb1S As Double, ByRef Nb2S As Double, ByRef Vb1S As Double, ByRef Vb2S As Double, ByRef classeG As Double, ByRef DiamG As Double, ByRef nbRG As Integer, ByRef e1G As Double, ByRef e2G As Double, ByRef YG() As Double, ByRef classeD As Double, ByRef DiamD As Double, ByRef nbRD As Integer, ByRef e1D As Double, ByRef e2D As Double, ByRef YD() As Double, ByRef Ks As Double, ByRef µ As Double, ByRef Verif As Boolean)
        ' Collects one line per defect so that every problem is shown in a single message box at
        ' the end.
        Dim Message As String = String.Empty
        ' True for each side that has a beam; those sides have mandatory plate, weld and bolt
        ' values.
        Dim CoteG, CoteD As Boolean

        Try
            'Type d'assemblage
            If RbtnPPG.Checked Then Assemblage = 1
            ' Three separate tests, not ElseIf; if none of the buttons is checked, Assemblage
            ' keeps the value the caller passed in.
            If RbtnPPD.Checked Then Assemblage = 2
            If RbtnPPbi.Checked Then Assemblage = 3
            ' Seules les valeurs du ou des côtés affichés sont obligatoires.
            CoteG = (Assemblage = 1 Or Assemblage = 3)
            ' For example Assemblage = 3 makes both sides mandatory, 2 only the right one.
            CoteD = (Assemblage = 2 Or Assemblage = 3)
            ' Traversant and Raide are taken straight from their radio buttons.
            Traversant = RbtnTraversant.Checked
            Raide = RbtnRaidie.Checked
            ' Catégories A, B, C = 1, 2, 3 et D, E = 1, 2, comme les attend le calcul.
            Cat_Cisaill = CbAttachCisaill.SelectedIndex + 1
            ' With no selection SelectedIndex is -1, which gives category 0.
            Cat_Tract = CbAttachTendue.SelectedIndex + 1

            'Poteau
            Mod_Prof = CBMod.SelectedIndex + 1
            ' The column size is converted with CInt only after gestionderreurCB accepts the box;
            ' otherwise type_prof keeps the caller's value and reading is marked as failed.
            If gestionderreurCB(CBDim, EP1) Then
                type_prof = CInt(CBDim.Text)
            Else
                Message = Message + "Défaut de lecture : profilé du poteau" + Environment.NewLine
                Verif = False
            End If
            ' Math.Max turns a missing selection (-1) into index 0, so Nuances is never given a
            ' negative index; the same clamp is used for every grade below.
            fyC = Nuances(Math.Max(CBacierC.SelectedIndex, 0))
            ' Storey height is entered in metres, so no scale is given; it is optional, and an
            ' empty box yields 0.
            lc = Lecture_Zone(txtEtage, False, "hauteur d'étage", Message, Verif)
            ' Stiffener thicknesses are mandatory and must be positive only when the stiffened
            ' button is checked; the stiffener weld stays optional.
            If Raide Then
                thu = Lecture_Zone(TxtThu, True, "épaisseur du raidisseur haut", Message, Verif, 1000)
                thd = Lecture_Zone(TxtThd, True, "épaisseur du raidisseur bas", Message, Verif, 1000)
                Ar = Lecture_Zone(txtAr, False, "soudure des raidisseurs", Message, Verif, 1000)
            Else
                ' Zeroed so that no stale values reach the calculation when there is no stiffener.
                thu = 0
                thd = 0
                Ar = 0
            End If

            'Poutres : modèle 0 = pas de poutre, 1 = IPE, 2 = HEA, 3 = HEB
            Mod_Prof_PG = Math.Max(CBModPG.SelectedIndex, 0)
            ' Val reads the leading number and yields 0 for empty or non-numeric text, so a
            ' missing size shows up as type_prof_PG = 0 in the test below.
            type_prof_PG = CInt(Val(CBDimPG.Text))
            ' A missing model or size is an error only when the left beam exists; otherwise the
            ' error mark is cleared below.
            If CoteG And (Mod_Prof_PG = 0 Or type_prof_PG = 0) Then
                EP1.SetError(CBDimPG, "le champ n'a pas été renseigné!!")
                Message = Message + "Défaut de lecture : profilé de la poutre gauche" + Environment.NewLine
                Verif = False
            Else
                ' Clears a mark left by an earlier read, for example after the user switches to a
                ' right-only connection.
                EP1.SetError(CBDimPG, "")
            End If
            ' Grade, span, haunch length and angle of the left beam are read even if the beam does
            ' not exist; all are optional, and an empty box gives 0.
            fyPG = Nuances(Math.Max(CbAcierPG.SelectedIndex, 0))
            LbG = Lecture_Zone(TxtLbG, False, "portée de la poutre gauche", Message, Verif)
            ' Haunch length is entered in millimetres and divided by 1000; "450" becomes 0.45 m.
            ' The angle on the next line is entered in degrees and multiplied by π / 180, so 10
            ' becomes about 0.1745 rad.
            LjarG = Lecture_Zone(txtLjarG, False, "longueur du jarret gauche", Message, Verif, 1000)
            αG = Lecture_Zone(txtAlphaG, False, "angle du jarret gauche", Message, Verif) * Math.PI / 180

            ' The right beam follows the same rules as the left one, with CoteD in place of CoteG.
            Mod_Prof_PD = Math.Max(CBModPD.SelectedIndex, 0)
            type_prof_PD = CInt(Val(CBDimPD.Text))
            ' Error only when the right beam exists and has no model or size.
            If CoteD And (Mod_Prof_PD = 0 Or type_prof_PD = 0) Then
                EP1.SetError(CBDimPD, "le champ n'a pas été renseigné!!")
                Message = Message + "Défaut de lecture : profilé de la poutre droite" + Environment.NewLine
                Verif = False
            Else
                EP1.SetError(CBDimPD, "")
            End If
            fyPD = Nuances(Math.Max(CbAcierPD.SelectedIndex, 0))
            LbD = Lecture_Zone(TxtLbD, False, "portée de la poutre droite", Message, Verif)
            LjarD = Lecture_Zone(txtLjarD, False, "longueur du jarret droit", Message, Verif, 1000)
            αD = Lecture_Zone(txtAlphaD, False, "angle du jarret droit", Message, Verif) * Math.PI / 180

            ' Anything other than the 8 button being checked gives 25, matching Affichage's
            ' default.
            If RbtnRig8.Checked Then
                kb = 8
            Else
                kb = 25
            End If

            'Platine gauche
            hpG = Lecture_Zone(txtHpg, CoteG, "hauteur de la platine gauche", Message, Verif, 1000)
            ' Height, width and thickness are mandatory and must be positive only for an active
            ' side; mm are divided by 1000.
            bpG = Lecture_Zone(txtbpG, CoteG, "largeur de la platine gauche", Message, Verif, 1000)
            tpG = Lecture_Zone(TxttpG, CoteG, "épaisseur de la platine gauche", Message, Verif, 1000)
            ' Plate overhangs are always optional, so 0 is accepted.
            epuG = Lecture_Zone(txtEpuG, False, "débord haut de la platine gauche", Message, Verif, 1000)
            epdG = Lecture_Zone(txtEpdG, False, "débord bas de la platine gauche", Message, Verif, 1000)
            ' Plate steel grade, clamped index as for the other grades.
            fyPlG = Nuances(Math.Max(cbacierPlG.SelectedIndex, 0))
            Soudure_AutoG = chkbSoudAutoG.Checked
            ' Automatic welding zeroes the three throats without reading the boxes, so text left
            ' in them is ignored.
            If Soudure_AutoG Then
                abstG = 0
                abwG = 0
                abscG = 0
            Else
                ' Manual throats are mandatory for an active side and converted from mm to m.
                abstG = Lecture_Zone(txtabStG, CoteG, "soudure de la semelle tendue gauche", Message, Verif, 1000)
                abwG = Lecture_Zone(txtabwG, CoteG, "soudure de l'âme gauche", Message, Verif, 1000)
                abscG = Lecture_Zone(txtabScG, CoteG, "soudure de la semelle comprimée gauche", Message, Verif, 1000)
            End If

            'Platine droite
            hpD = Lecture_Zone(txtHpD, CoteD, "hauteur de la platine droite", Message, Verif, 1000)
            ' Right plate, same rules as the left plate with CoteD.
            bpD = Lecture_Zone(txtbpD, CoteD, "largeur de la platine droite", Message, Verif, 1000)
            tpD = Lecture_Zone(txttpD, CoteD, "épaisseur de la platine droite", Message, Verif, 1000)
            epuD = Lecture_Zone(txtEpuD, False, "débord haut de la platine droite", Message, Verif, 1000)
            epdD = Lecture_Zone(txtEpdD, False, "débord bas de la platine droite", Message, Verif, 1000)
            fyPlD = Nuances(Math.Max(cbacierPlD.SelectedIndex, 0))
            Soudure_AutoD = chkbSoudAutoD.Checked
            If Soudure_AutoD Then
                abstD = 0
                abwD = 0
                abscD = 0
            Else
                abstD = Lecture_Zone(txtabStD, CoteD, "soudure de la semelle tendue droite", Message, Verif, 1000)
                abwD = Lecture_Zone(txtabwD, CoteD, "soudure de l'âme droite", Message, Verif, 1000)
                abscD = Lecture_Zone(txtabScD, CoteD, "soudure de la semelle comprimée droite", Message, Verif, 1000)
            End If
            ' Weld metal grade, clamped index.
            fyS = Nuances(Math.Max(CBacierS.SelectedIndex, 0))

            'Efforts (daN, daN.m), signés
            Nb1 = Lecture_Effort(txtNb1, Message, Verif)
            ' Forces are signed and never mandatory; only non-numeric text fails. Their order here
            ' does not matter because each is assigned by name.
            Vb1 = Lecture_Effort(TxtVb1, Message, Verif)
            Mb1 = Lecture_Effort(txtMb1, Message, Verif)
            Nb1S = Lecture_Effort(txtNb1S, Message, Verif)
            Vb1S = Lecture_Effort(txtVb1S, Message, Verif)
            Nb2 = Lecture_Effort(txtNb2, Message, Verif)
            Vb2 = Lecture_Effort(TxtVb2, Message, Verif)
            Mb2 = Lecture_Effort(txtMb2, Message, Verif)
            Nb2S = Lecture_Effort(txtNb2S, Message, Verif)
            Vb2S = Lecture_Effort(txtVb2S, Message, Verif)
            ' Column forces at both ends, same rules.
            Nc1 = Lecture_Effort(TxtNc1, Message, Verif)
            Vc1 = Lecture_Effort(txtVc1, Message, Verif)
            Mc1 = Lecture_Effort(TxtMc1, Message, Verif)
            Nc2 = Lecture_Effort(TxtNc2, Message, Verif)
            Vc2 = Lecture_Effort(txtVc2, Message, Verif)
            Mc2 = Lecture_Effort(TxtMc2, Message, Verif)

            'Boulons
            Lecture_Boulons(CoteG, CbClasseG, CbBoulonG, txte1G, txte2G, DVG1, "gauche", classeG, DiamG, e1G, e2G, nbRG, YG, Message, Verif)
            ' Each bolt group is mandatory only on its own active side; both fill their arrays
            ' sized from the grid.
            Lecture_Boulons(CoteD, CbClasseD, CbBoulonD, txte1D, txte2D, DVG2, "droite", classeD, DiamD, e1D, e2D, nbRD, YD, Message, Verif)
            ' Coefficients are optional and unscaled; an empty box yields 0.
            Ks = Lecture_Zone(txtKs, False, "coefficient Ks", Message, Verif)
            µ = Lecture_Zone(txtMu, False, "coefficient de frottement µ", Message, Verif)

            ' Un seul message rassemble les défauts de lecture.
            If Verif = False Then
                ' Shown once after all fields have been read, so the user sees every defect at the
                ' same time.
                MessageBox.Show(Message, "Calculette Métal - module Assemblage : module Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' An unexpected exception while reading (for example a failed conversion) ends the
            ' reading; values not yet reached keep what the caller passed in.
            Message = "Impossible de lire les données de la fiche." + Environment.NewLine +
                      "Erreur: " + Environment.NewLine +
                      ex.Message + Environment.NewLine +
                      ex.StackTrace
            MessageBox.Show(Message, "Assemblage : Lecture données", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Set here as well so the callers stop instead of saving or calculating with partly
            ' read data.
            Verif = False
        End Try
    End Sub

    ''' <summary>
    ''' Lit une zone numérique positive par gestionderreur (marque EP1 ; une zone facultative vide
    ''' devient "0", une zone obligatoire doit dépasser 0) et la divise par Echelle (1000 pour les
    ''' mm rendus en m).
    ''' </summary>
    Private Function Lecture_Zone(ByVal Zone As TextBox, ByVal Obligatoire As Boolean, ByVal Libelle As String, ByRef Message As String, ByRef Verif As Boolean, Optional ByVal Echelle As Double = 1) As Double
        ' When the check fails (bad or missing text) no conversion is tried and control falls
        ' through to the failure lines below.
        If gestionderreur(EP1, Zone, True, False, Obligatoire) Then
            ' An optional box accepts any value gestionderreur lets through; a mandatory one must
            ' be strictly greater than 0. With "12" and Echelle 1000 this returns 0.012.
            If Not Obligatoire OrElse CDbl(Zone.Text) > 0 Then Return CDbl(Zone.Text) / Echelle
            ' Reached only for a mandatory value of 0 or less; the mark replaces the one
            ' gestionderreur may have set.
            EP1.SetError(Zone, "la valeur doit être positive !!")
        End If
        ' Both failure paths, a rejected box and a non-positive mandatory value, add the label to
        ' the shared message.
        Message = Message + "Défaut de lecture : " + Libelle + Environment.NewLine
        Verif = False
        ' Always returns a number, so callers can assign the result directly and rely on Verif to
        ' know it failed.
        Return 0
    End Function

    ''' <summary>
    ''' Lit un effort signé ; vide vaut 0. Affichage écrit les efforts avec séparateur de milliers
    ''' ("#,##0.0"), d'où le test par IsNumeric de la fiche plutôt que par gestionderreur.
    ''' </summary>
    Private Function Lecture_Effort(ByVal Zone As TextBox, ByRef Message As String, ByRef Verif As Boolean) As Double
        ' An empty box is accepted as zero before any check, and no error mark is changed in that
        ' case.
        If Zone.Text = "" Then Return 0
        ' A numeric value clears any earlier error mark on the box before being converted.
        If IsNumeric(Zone.Text) Then
            EP1.SetError(Zone, "")
            Return CDbl(Zone.Text)
        End If
        ' The box's control name is used in the message since no label is passed in, so renaming a
        ' control changes the text the user sees.
        EP1.SetError(Zone, "le champ n'est pas une valeur numérique !!")
        ' Adds a line naming the control to the shared message for the final report.
        Message = Message + "Défaut de lecture : effort " + Zone.Name + Environment.NewLine
        Verif = False
        Return 0
    End Function

    ''' <summary>
    ''' Boulons d'une platine : classe ("HR 10.9" donne 10.9), diamètre ("M 20" donne 0.020 m),
    ''' pinces e1 et e2 (mm en m) et pas de la grille (nbR = nombre de lignes de la grille, Y(1..nbR)
    ''' en m, tableau de nbR + 2 éléments comme à la lecture du fichier).
    ''' </summary>
    Private Sub Lecture_Boulons(ByVal Obligatoire As Boolean, ByVal CbClasse As ComboBox, ByVal CbBoulon As ComboBox, ByVal Txte1 As TextBox, ByVal Txte2 As TextBox, ByVal Grille As DataGridView, ByVal Cote As String,
                                ByRef classe As Double, ByRef Diam As Double, ByRef e1 As Double, ByRef e2 As Double, ByRef nbR As Integer, ByRef Y() As Double, ByRef Message As String, ByRef Verif As Boolean)
        ' Pitch index, from 1 to nbR like Y.
        Dim i As Integer
        ' Reset first so that an empty optional box gives 0 rather than the caller's value.
        classe = 0
        Diam = 0
        If CbClasse.Text <> "" Then
            ' Removing "HR" and spaces leaves the numeric class; "HR 10.9" becomes 10.9 and "8.8"
            ' stays 8.8.
            classe = CDbl(CbClasse.Text.Replace("HR", "").Trim())
            EP1.SetError(CbClasse, "")
        ElseIf Obligatoire Then
            EP1.SetError(CbClasse, "le champ n'a pas été renseigné!!")
            Message = Message + "Défaut de lecture : classe des boulons " + Cote + Environment.NewLine
            Verif = False
        End If
        If CbBoulon.Text <> "" Then
            ' Removing "M" leaves the size in millimetres, then dividing by 1000 gives metres: "M
            ' 20" becomes 0.02.
            Diam = CDbl(CbBoulon.Text.Replace("M", "").Trim()) / 1000
            EP1.SetError(CbBoulon, "")
        ElseIf Obligatoire Then
            EP1.SetError(CbBoulon, "le champ n'a pas été renseigné!!")
            Message = Message + "Défaut de lecture : diamètre des boulons " + Cote + Environment.NewLine
            Verif = False
        End If
        ' Edge distances in mm become metres; they are mandatory and must be positive only on an
        ' active side.
        e1 = Lecture_Zone(Txte1, Obligatoire, "pince e1 " + Cote, Message, Verif, 1000)
        e2 = Lecture_Zone(Txte2, Obligatoire, "pince e2 " + Cote, Message, Verif, 1000)

        ' The grid row count is taken as the pitch count, and BtnCalcul adds one to it to get the
        ' number of bolt rows.
        nbR = Grille.RowCount
        ' ReDim without Preserve creates a new zeroed array with indexes 0 to nbR + 1; index 0 and
        ' index nbR + 1 stay 0. After BtnCalcul adds one, index nbR still exists. For example 3
        ' grid rows give Y(0..4).
        ReDim Y(nbR + 1)
        EP1.SetError(Grille, "")
        ' An active side needs at least one pitch; an inactive side may have an empty grid.
        If Obligatoire And nbR = 0 Then
            EP1.SetError(Grille, "le champ n'a pas été renseigné!!")
            Message = Message + "Défaut de lecture : au moins un pas de boulons " + Cote + Environment.NewLine
            Verif = False
        End If
        ' Grid row i - 1 fills Y(i), so Y(1) is the first pitch; values are entered in mm.
        For i = 1 To nbR
            ' IsNumeric tests the cell value, and the value is converted to metres only when the
            ' test passes.
            If IsNumeric(Grille.Item(1, i - 1).Value) Then
                Y(i) = CDbl(Grille.Item(1, i - 1).Value) / 1000
            ElseIf Obligatoire Then
                EP1.SetError(Grille, "le champ n'est pas une valeur numérique !!")
                Message = Message + "Défaut de lecture : pas Y" + i.ToString + " des boulons " + Cote + Environment.NewLine
                Verif = False
            End If
        Next
    End Sub

End Class
