Imports System.Math
Partial Public Class frmPiedArti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the manual anchor rod entries consistent with the automatic option: checked means the
    ''' four entries are empty and locked, unchecked means they are editable.
    ''' </summary>
    Private Sub ChkbAutoTige_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoTige.CheckedChanged
        ' Setting Checked from code, as Affichage does when a project is read, runs this handler
        ' too whenever the value changes, which is why Affichage fills the rod entries only after
        ' it has set this box.
        If ChkbAutoTige.Checked = True Then
            ' Each entry is cleared before it is disabled, so no earlier manual value is left
            ' behind while the option is on.
            CbnbTige.Text = "" : CbnbTige.Enabled = False
            TextEtige.Text = "" : TextEtige.Enabled = False
            CbNuance.Text = "" : CbNuance.Enabled = False
            CbModelBoulon.Text = "" : CbModelBoulon.Enabled = False
        Else
            ' The entries come back empty, because the cleared values are not restored, so rod
            ' count, diameter, grade and bolt type must be entered again.
            CbnbTige.Enabled = True
            TextEtige.Enabled = True
            CbNuance.Enabled = True
            CbModelBoulon.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the report button, every result picture and every result label, so no result shows
    ''' before a calculation.
    ''' </summary>
    Private Sub frmPiedArti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BtnCalcul_Click also calls this handler when a calculation stops with A_sem at zero, so
        ' the report button and the check results are hidden again in that case too.
        btnNotedeCalcul.Visible = False
        ' In VB the 13 is the upper bound, so the array has 14 slots, 0 to 13. Slot 0 is never
        ' filled.
        Dim ListePicture(13) As PictureBox
        ' Slots 12 and 13 hold the two PbRig pictures, after Pb1 to Pb11 in slots 1 to 11.
        ListePicture(1) = Pb1 : ListePicture(2) = Pb2 : ListePicture(3) = Pb3 : ListePicture(4) = Pb4 : ListePicture(5) = Pb5 : ListePicture(6) = Pb6 : ListePicture(7) = Pb7 : ListePicture(8) = Pb8 : ListePicture(9) = Pb9 : ListePicture(10) = Pb10 : ListePicture(11) = Pb11 : ListePicture(12) = PbRig1 : ListePicture(13) = PbRig2
        ' The loop must start at 1, because slot 0 is Nothing and setting its Visible would throw
        ' a NullReferenceException.
        For i As Integer = 1 To 13
            ListePicture(i).Visible = False
        Next
        ' Only these labels are hidden; value labels such as lblNcrd, lblHf or LblPlatine keep
        ' their text and visibility. The list mirrors the one BtnCalcul_Click shows again after a
        ' completed run, so a label added to one list needs adding to the other.
        lblNcEd.Visible = False
        Lbl1.Visible = False : lbl2.Visible = False : lbl3.Visible = False : lbl4.Visible = False : lbl5.Visible = False : lbl6.Visible = False : lbl7.Visible = False : lbl8.Visible = False : lbl9.Visible = False : lbl10.Visible = False
        lblNtEd1.Visible = False : lblNtEd2.Visible = False : lblNtEd3.Visible = False : lblProfilBeche.Visible = False
        lblVed1.Visible = False : lblVed2.Visible = False
        lbl11.Visible = False : lbl12.Visible = False : lbl13.Visible = False : lbl14.Visible = False : lbl15.Visible = False : lbl16.Visible = False : lbl17.Visible = False : lbl18.Visible = False : lbl19.Visible = False : lbl20.Visible = False
        lblMnPlRd.Visible = False : lblNtfRd.Visible = False : lblnfEd2.Visible = False
        LblRig1.Visible = False : LblRig2.Visible = False : LblRig3.Visible = False : LblRig4.Visible = False : LblRig5.Visible = False : LblRig6.Visible = False : LblRig7.Visible = False
    End Sub

    ' Nom de la note de calcul rendue par Calcul_Pied_Poteau_Articule
    Private Note_de_calcul As String

    '------------------------------------------------
    '                CALCUL
    '------------------------------------------------
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        ' These are Integers, so CInt rounds a decimal entry: fck typed as 25.6 becomes 26.
        Dim fck, fcMort, fyp, fyc, Nbtige, Mod_Prof_beche, type_prof_beche, fyb As Integer
        ' Any variable whose section is left to the automatic options stays at zero. With the
        ' automatic plate, hp, bp, tp, awc and fyp reach Calcul_Pied_Poteau_Articule as 0. With
        ' the automatic bèche, Mod_Prof_beche, type_prof_beche, dn and fyb do too.
        Dim NcEd, bp, hp, tp, awc, bc, hc, tf, tw, hw, hf, hcal, NtEd, Ars, E_Tige, Cl_Fub, dn As Double
        Dim VedMax, Ned3, Ved1, Ved2, Nels, teta As Double
        ' The display below reads these after the calculation call, and A_sem is the value tested
        ' to decide whether the run went through.
        Dim NcRd, Hf1, Ft1Rd, Ft3Rd, Ftwc, lbeq, Vrd, VplRd, MplRd, MnEd, NsecEd, NtfRd, P_local_Ame, a_beche, A_sem, C_rig1, C_rig2 As Double
        Dim h, b, r, A As Double
        ' Verif only ever goes from True to False, so every input is still read and each failing
        ' one adds its line to Message. The user sees all the faults together in the single box
        ' shown before the calculation.
        Dim Verif As Boolean = True
        Dim Message As String = String.Empty

        ' Any exception, such as a failed CInt or CDbl or an index outside Nuances, Aires_Tiges or
        ' Classes_Tiges, goes to Message_Calcul_Non_Execute and leaves the result display as it
        ' was.
        Try
            ' Efforts (KN), rotation θ (rad) : la combinaison ELS n'est utile que pour hp > 300 mm
            If gestionderreur(ErrorProvider1, TextNced, True, False, True) Then NcEd = CDbl(TextNced.Text) Else Message += "Défaut de lecture : Nc,Ed" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextVed1, True, False, True) Then Ved1 = CDbl(TextVed1.Text) Else Message += "Défaut de lecture : VEd combinaison 1" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextNted, True, False, True) Then NtEd = CDbl(TextNted.Text) Else Message += "Défaut de lecture : Nt,Ed" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextVed2, True, False, True) Then Ved2 = CDbl(TextVed2.Text) Else Message += "Défaut de lecture : VEd combinaison 2" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextNed3, True, False, True) Then Ned3 = CDbl(TextNed3.Text) Else Message += "Défaut de lecture : NEd combinaison 3" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextVedMax, True, False, True) Then VedMax = CDbl(TextVedMax.Text) Else Message += "Défaut de lecture : VEd max" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, TextNels, True, False, False) Then Nels = CDbl(TextNels.Text) Else Message += "Défaut de lecture : NEd ELS" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, Textteta, True, False, False) Then teta = CDbl(Textteta.Text) Else Message += "Défaut de lecture : rotation θ" + Environment.NewLine : Verif = False

            ' Poteau : profilé laminé (série = index de CBMod + 1) ou PRS en I ; dimensions en m
            If rbtnIPHE.Checked Then
                ' Mod_Prof and type_prof are the same variables that CBMod_SelectedIndexChanged
                ' and CBDim_SelectedIndexChanged write. They are set again here from the boxes so
                ' the table lookup uses what is on screen. With no series selected, SelectedIndex
                ' is -1 and Mod_Prof becomes 0.
                Mod_Prof = CBMod.SelectedIndex + 1
                ' And evaluates both sides, so gestionderreurCB still runs on CBDim even when no
                ' series is selected.
                If CBMod.SelectedIndex >= 0 And gestionderreurCB(CBDim, ErrorProvider1) Then
                    type_prof = CInt(CBDim.Text)
                    ' The table lookup runs only when every earlier read passed. Otherwise h, b,
                    ' tw and tf stay at zero, which does not matter because the run stops before
                    ' the calculation.
                    If Verif Then
                        Caracteristique_Geometrique(Mod_Prof, type_prof, h, b, tw, tf, r, A, Verif:=Verif)
                        If Not Verif Then Message += "Profilé introuvable dans les tables" + Environment.NewLine
                    End If
                Else
                    Message += "Erreur sur la nomenclature du profilé" + Environment.NewLine : Verif = False
                End If
                ' With no grade selected, SelectedIndex is -1 and Math.Max falls back to the first
                ' entry of Nuances. The PRS, plate and bèche grades use the same fallback.
                fyc = Nuances(Math.Max(CBacier.SelectedIndex, 0))
            ElseIf RbtnPRS.Checked Then
                If gestionderreur(ErrorProvider1, Texth, True, False, True) Then h = CDbl(Texth.Text) Else Message += "Défaut de lecture : h" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Textb, True, False, True) Then b = CDbl(Textb.Text) Else Message += "Défaut de lecture : b" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttf, True, False, True) Then tf = CDbl(Texttf.Text) Else Message += "Défaut de lecture : tf" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttw, True, False, True) Then tw = CDbl(Texttw.Text) Else Message += "Défaut de lecture : tw" + Environment.NewLine : Verif = False
                fyc = Nuances(Math.Max(CbAcierPRS.SelectedIndex, 0))
            Else
                ' With neither column kind chosen, h, b, tf and tw stay at zero, but Verif already
                ' stops the run before they are used.
                Message += "Choisissez le type de poteau (profilé normalisé ou PRS)" + Environment.NewLine : Verif = False
            End If
            ' Table values and typed PRS values get the same division by 1000, and tf and tw are
            ' divided in place, so this must run exactly once per calculation, after both
            ' branches.
            hc = h / 1000 : bc = b / 1000 : tf = tf / 1000 : tw = tw / 1000
            ' Clear web height between flanges: h = 300 and tf = 10.7 give hc = 0.3 and hw = 0.3 −
            ' 2 × 0.0107 = 0.2786 m.
            hw = hc - 2 * tf

            ' Fondation : fck et mortier en MPa, calage et profondeur en m (0 = profondeur libre)
            If gestionderreur(ErrorProvider1, Textfck, True, False, True) Then fck = CInt(Textfck.Text) Else Message += "Défaut de lecture : fck" + Environment.NewLine : Verif = False
            ' The mortar strength defaults to the concrete strength, which is what the second
            ' mortar option uses; it is overwritten only when RbtnMortFc is checked.
            fcMort = fck
            If RbtnMortFc.Checked Then
                If gestionderreur(ErrorProvider1, Textfcmort, True, False, True) Then fcMort = CInt(Textfcmort.Text) Else Message += "Défaut de lecture : fc mortier" + Environment.NewLine : Verif = False
            End If
            ' Typed in millimetres, stored in metres: 30 becomes 0.03.
            If gestionderreur(ErrorProvider1, TextHcal, True, False, True) Then hcal = CDbl(TextHcal.Text) / 1000 Else Message += "Défaut de lecture : hauteur de calage" + Environment.NewLine : Verif = False
            If RbtnHf.Checked Then
                If gestionderreur(ErrorProvider1, Texthf, True, False, True) Then hf = CDbl(Texthf.Text) / 1000 Else Message += "Défaut de lecture : profondeur de fondation" + Environment.NewLine : Verif = False
            End If

            ' Platine
            If Not ChkbAutoPlatine.Checked Then
                If gestionderreur(ErrorProvider1, Texthp, True, False, True) Then hp = CDbl(Texthp.Text) / 1000 Else Message += "Défaut de lecture : hp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, TextBp, True, False, True) Then bp = CDbl(TextBp.Text) / 1000 Else Message += "Défaut de lecture : bp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttp, True, False, True) Then tp = CDbl(Texttp.Text) / 1000 Else Message += "Défaut de lecture : tp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Textawc, True, False, True) Then awc = CDbl(Textawc.Text) / 1000 Else Message += "Défaut de lecture : awc" + Environment.NewLine : Verif = False
                ' fyp is read only in manual mode, so with the automatic plate it is passed as 0.
                fyp = Nuances(Math.Max(CbfyPlatine.SelectedIndex, 0))
            End If

            ' Tiges : en dimensionnement automatique le calcul part de 2 tiges M12 classe 4.6 ; il ne
            ' fixe pas l'entr'axe, pris alors à la moitié de la largeur du poteau (tiges à mi-aile).
            Nbtige = 2 : Cl_Fub = 4.6 : Ars = Aires_Tiges(0)
            ' The defaults just set are replaced field by field only in manual mode.
            If Not ChkbAutoTige.Checked Then
                If gestionderreurCB(CbnbTige, ErrorProvider1) Then Nbtige = CInt(CbnbTige.Text) Else Message += "Défaut de lecture : nombre de tiges" + Environment.NewLine : Verif = False
                ' Model and class are checked by SelectedIndex and flagged on ErrorProvider1
                ' directly. The index picks the same position in Aires_Tiges and Classes_Tiges, so
                ' the list order must match those arrays.
                If CbModelBoulon.SelectedIndex >= 0 Then Ars = Aires_Tiges(CbModelBoulon.SelectedIndex) Else ErrorProvider1.SetError(CbModelBoulon, "le champ n'a pas été renseigné!!") : Message += "Défaut de lecture : modèle de tige" + Environment.NewLine : Verif = False
                If CbNuance.SelectedIndex >= 0 Then Cl_Fub = Classes_Tiges(CbNuance.SelectedIndex) Else ErrorProvider1.SetError(CbNuance, "le champ n'a pas été renseigné!!") : Message += "Défaut de lecture : classe des tiges" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, TextEtige, True, False, True) Then E_Tige = CDbl(TextEtige.Text) / 1000 Else Message += "Défaut de lecture : entr'axe des tiges" + Environment.NewLine : Verif = False
            Else
                ' With b = 300 mm, bc is 0.3 and the spacing is 0.15 m.
                E_Tige = bc / 2
            End If

            ' Bèche
            If Not ChkbAutoBeche.Checked Then
                ' With no series chosen the index is -1, giving 0; the profile caption later falls
                ' back to the first series name through Math.Max.
                Mod_Prof_beche = CbModBeche.SelectedIndex + 1
                If CbModBeche.SelectedIndex >= 0 And gestionderreurCB(CbTypeBeche, ErrorProvider1) Then type_prof_beche = CInt(CbTypeBeche.Text) Else Message += "Erreur sur la nomenclature du profilé de la bèche" + Environment.NewLine : Verif = False
                fyb = Nuances(Math.Max(CbfyBeche.SelectedIndex, 0))
                If gestionderreur(ErrorProvider1, Textdn, True, False, True) Then dn = CDbl(Textdn.Text) / 1000 Else Message += "Défaut de lecture : profondeur de la bèche" + Environment.NewLine : Verif = False
            End If

            If Verif = False Then
                MessageBox.Show(Message, "Calculette Métal - module Pied de poteau articulé : lecture données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The four check boxes tell the calculation which of plate, rods and bèche it must
            ' size itself, and ChkbAvertiss.Checked is passed with them.
            Calcul_Pied_Poteau_Articule(fck, fcMort, NcEd, bp, hp, tp, awc, fyp, bc, hc, fyc, tf, tw, hw, hf, hcal, NtEd, Ars, Nbtige, E_Tige, Cl_Fub, Mod_Prof_beche, type_prof_beche, dn, fyb,
                                        VedMax, Ned3, Ved1, Ved2, Nels, teta, ChkbAvertiss.Checked, ChkbAutoPlatine.Checked, ChkbAutoTige.Checked, ChkbAutoBeche.Checked,
                                        NcRd, Hf1, Ft1Rd, Ft3Rd, Ftwc, lbeq, Vrd, VplRd, MplRd, MnEd, NsecEd, NtfRd, P_local_Ame, a_beche, A_sem, C_rig1, C_rig2, Note_de_calcul)
            ' Un calcul arrêté en route (réponse Non, refus) rend la note sans la gorge des soudures, faite en dernier
            If A_sem = 0 Then frmPiedArti_Load(Me, e) : Exit Sub

            ' Résultat (1) : compression, traction, ancrage
            LblPlatine.Text = "Dimensions de la platine: Hp = " + (hp * 1000).ToString("#0") + " mm, Bp = " + (bp * 1000).ToString("#0") + " mm, tp = " + (tp * 1000).ToString("#0") + " mm, S" + fyp.ToString
            ' hp, bp and tp are shown back in whole millimetres, so hp = 0.35 is displayed as 350.
            lblNcrd.Text = NcRd.ToString("#,##0.0") : lblNcEd.Text = NcEd.ToString("#,##0.0")
            ' The caption and the check picture use the same comparison, and equality counts as
            ' passing. With NcRd = NcEd = 500 the text reads "KN > NcEd = " and Pb1 is shown.
            Lbl1.Text = If(NcRd >= NcEd, "KN > NcEd = ", "KN < NcEd = ") : Pb1.Visible = NcRd >= NcEd
            ' Parsed as (hf = 0) Or (Hf1 <= hf): a free depth always passes, and with hf = 0.8 and
            ' Hf1 = 0.65 the picture is shown.
            lblHf.Text = Hf1.ToString("#0.00") : Pb2.Visible = hf = 0 Or Hf1 <= hf
            lblFT12RD.Text = Ft1Rd.ToString("#,##0.0") : lblNtEd1.Text = NtEd.ToString("#,##0.0")
            lbl4.Text = If(Ft1Rd >= NtEd, "KN > NtEd = ", "KN < NtEd = ") : Pb3.Visible = Ft1Rd >= NtEd
            lblFt3Rd.Text = Ft3Rd.ToString("#,##0.0") : lblNtEd2.Text = NtEd.ToString("#,##0.0")
            lbl6.Text = If(Ft3Rd >= NtEd, "KN > NtEd = ", "KN < NtEd = ") : Pb4.Visible = Ft3Rd >= NtEd
            lblFtwc.Text = Ftwc.ToString("#,##0.0") : lblNtEd3.Text = NtEd.ToString("#,##0.0")
            lbl8.Text = If(Ftwc >= NtEd, "KN > NtEd = ", "KN < NtEd = ") : Pb5.Visible = Ftwc >= NtEd
            ' The equivalent length is not compared with any limit here, so its picture is always
            ' shown.
            lblLeq.Text = lbeq.ToString("#0.00") : Pb6.Visible = True

            ' Résultat (2) : bèche
            lblProfilBeche.Text = "Profilé " + CbModBeche.Items(Math.Max(Mod_Prof_beche - 1, 0)).ToString + " " + type_prof_beche.ToString + "   -   dn " + (dn * 1000).ToString("#0") + "mm"
            lblPress.Text = Vrd.ToString("#,##0.0") : lblVed1.Text = VedMax.ToString("#,##0.0")
            lbl11.Text = If(Vrd >= VedMax, "KN > VEd = ", "KN < VEd = ") : Pb7.Visible = Vrd >= VedMax
            lblVnplRd.Text = VplRd.ToString("#,##0.0") : lblVed2.Text = VedMax.ToString("#,##0.0")
            lbl13.Text = If(VplRd >= VedMax, "KN > VEd = ", "KN < VEd = ") : Pb8.Visible = VplRd >= VedMax
            ' With VedMax = 40 and VplRd = 160 this gives "KN (25%)". When VplRd is zero the label
            ' keeps its previous text.
            If VplRd > 0 Then lbl14.Text = "KN (" + (VedMax / VplRd * 100).ToString("#0") + "%)"
            ' The same 50 % threshold picks the interaction note: 40 ≤ 0.5 × 160 = 80, so only M-N
            ' interaction is shown.
            If VedMax <= 0.5 * VplRd Then
                Label120.Text = "Ved<50%Vnplrd: interaction uniquement M-N (EN1993-1-1§6.2.10(2))"
            Else
                Label120.Text = "Ved>50%Vnplrd: interaction M-V-N, limite d'élasticité réduite (EN1993-1-1§6.2.8(3))"
            End If
            lblMnEd.Text = MnEd.ToString("#,##0.0") : lblMnPlRd.Text = MplRd.ToString("#,##0.0")
            ' For the bèche bending and the flange force below, the effort must stay at or under
            ' the resistance, so these tests are written with the effort on the left.
            lbl15.Text = If(MnEd <= MplRd, "KN.m < MnplRd = ", "KN.m > MnplRd = ") : Pb9.Visible = MnEd <= MplRd
            lblnfEd1.Text = NsecEd.ToString("#,##0.0") : lblNtfRd.Text = NtfRd.ToString("#,##0.0")
            lbl17.Text = If(NsecEd <= NtfRd, "KN < NtfRd = ", "KN > NtfRd = ") : Pb10.Visible = NsecEd <= NtfRd
            LblAme.Text = P_local_Ame.ToString("#,##0.0") : lblnfEd2.Text = NsecEd.ToString("#,##0.0")
            lbl19.Text = If(P_local_Ame >= NsecEd, "KN > NnfEd = ", "KN < NnfEd = ") : Pb11.Visible = P_local_Ame >= NsecEd

            ' Résultat (3) : soudures et conditions d'articulation (hp > 300 mm seulement)
            lblGpoteau.Text = (A_sem * 1000).ToString("#0") : lblGbeche.Text = (a_beche * 1000).ToString("#0")
            ' C_rig1 is in metres, compared with 0.003: 0.0021 is shown as 2.1 with "mm < 3mm".
            LblRig3.Text = (C_rig1 * 1000).ToString("#0.0") : LblRig4.Text = If(C_rig1 <= 0.003, "mm < 3mm", "mm > 3mm")
            ' C_rig2 is shown multiplied by 1000 in KN.mm, so comparing it with 1.5 is the 1500
            ' KN.mm limit. For example, 1.2 is shown as 1200.0 with the group separator of the
            ' current culture.
            LblRig6.Text = (C_rig2 * 1000).ToString("#,##0.0") : LblRig7.Text = If(C_rig2 <= 1.5, "KN.mm < 1500 KN.mm", "KN.mm > 1500 KN.mm")
            ' The pictures appear only for plates strictly over 300 mm. A plate of exactly 0.3 m
            ' shows neither, whatever the values.
            PbRig1.Visible = hp > 0.3 And C_rig1 <= 0.003 : PbRig2.Visible = hp > 0.3 And C_rig2 <= 1.5
            ' LblRig1 is always shown, while the other articulation labels depend on the plate
            ' height.
            LblRig1.Visible = True
            LblRig2.Visible = hp > 0.3 : LblRig3.Visible = hp > 0.3 : LblRig4.Visible = hp > 0.3 : LblRig5.Visible = hp > 0.3 : LblRig6.Visible = hp > 0.3 : LblRig7.Visible = hp > 0.3

            ' These are the labels hidden by frmPiedArti_Load, made visible again only when a run
            ' reaches this point.
            lblNcEd.Visible = True
            Lbl1.Visible = True : lbl2.Visible = True : lbl3.Visible = True : lbl4.Visible = True : lbl5.Visible = True : lbl6.Visible = True : lbl7.Visible = True : lbl8.Visible = True : lbl9.Visible = True : lbl10.Visible = True
            lblNtEd1.Visible = True : lblNtEd2.Visible = True : lblNtEd3.Visible = True : lblProfilBeche.Visible = True
            lblVed1.Visible = True : lblVed2.Visible = True
            lbl11.Visible = True : lbl12.Visible = True : lbl13.Visible = True : lbl14.Visible = True : lbl15.Visible = True : lbl16.Visible = True : lbl17.Visible = True : lbl18.Visible = True : lbl19.Visible = True : lbl20.Visible = True
            lblMnPlRd.Visible = True : lblNtfRd.Visible = True : lblnfEd2.Visible = True
            ' The report button is enabled here as well as shown.
            btnNotedeCalcul.Visible = True : btnNotedeCalcul.Enabled = True
            ' Brings the first result tab to the front once all results are filled in.
            TC1.SelectTab(TbResult1)

        Catch ex As Exception
            Message_Calcul_Non_Execute(ex, "Calculette Métal :  Calcul pied de poteau articulé")
        End Try
    End Sub

    'Note de calcul 
    Private Sub btnNotedeCalcul_Click(sender As Object, e As EventArgs) Handles btnNotedeCalcul.Click
        ' The button is visible only after a completed run, so Note_de_calcul then holds the name
        ' returned by that run.
        Ouvrir_Note(Note_de_calcul)
    End Sub

    '------------------------------------------------
    '                CHOIX DE LA SAISIE
    '------------------------------------------------
    ' Tailles des séries IPN, IPE, HEA/HEB (index 0 à 3 des listes de modèles, série = index + 1)
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        ' The same Mod_Prof is recomputed by BtnCalcul_Click. Here it only selects which sizes
        ' Liste_Dimensions loads into CBDim.
        Mod_Prof = CBMod.SelectedIndex + 1
        Liste_Dimensions(Mod_Prof, CBDim)
    End Sub

    Private Sub CBDim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBDim.SelectedIndexChanged
        ' Text is empty when nothing is chosen, and CInt of an empty string throws, hence the
        ' guard.
        If CBDim.Text <> "" Then type_prof = CInt(CBDim.Text)
        ' Picking a size clears any error mark left on CBDim by a previous calculation.
        ErrorProvider1.SetError(CBDim, "")
    End Sub

    Private Sub CbModBeche_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbModBeche.SelectedIndexChanged
        ' The bèche series is not stored; BtnCalcul_Click reads CbModBeche.SelectedIndex again.
        Liste_Dimensions(CbModBeche.SelectedIndex + 1, CbTypeBeche)
    End Sub

    ' Profilé normalisé ou PRS : seules les zones du choix fait restent actives
    Private Sub RbtnPRS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPRS.CheckedChanged, rbtnIPHE.CheckedChanged
        ' The handler serves both radio buttons, so it runs twice on a switch. The If and ElseIf
        ' settle both runs on the same state. A True first argument locks the listed zones.
        If rbtnIPHE.Checked Then
            Verrouiller_Zones(False, CBMod, CBDim, CBacier)
            Verrouiller_Zones(True, Texth, Textb, Texttf, Texttw, CbAcierPRS)
        ElseIf RbtnPRS.Checked Then
            Verrouiller_Zones(True, CBMod, CBDim, CBacier)
            Verrouiller_Zones(False, Texth, Textb, Texttf, Texttw, CbAcierPRS)
            Texth.Focus()
        End If
    End Sub

    Private Sub RbtnMortFc_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMortFc.CheckedChanged, RbtnMortIdBeton.CheckedChanged
        ' The mortar strength box is locked unless RbtnMortFc is checked. Focus is given only when
        ' it becomes editable.
        Verrouiller_Zones(Not RbtnMortFc.Checked, Textfcmort)
        If RbtnMortFc.Checked Then Textfcmort.Focus()
    End Sub

    Private Sub RbtnFondAuto_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnFondAuto.CheckedChanged, RbtnHf.CheckedChanged
        ' The depth box is editable only with RbtnHf, the automatic option leaving hf at zero in
        ' the calculation.
        Verrouiller_Zones(Not RbtnHf.Checked, Texthf)
        If RbtnHf.Checked Then Texthf.Focus()
    End Sub

    Private Sub ChkbAutoPlatine_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoPlatine.CheckedChanged
        ' Checking the automatic plate locks all five manual plate zones, and unchecking unlocks
        ' them.
        Verrouiller_Zones(ChkbAutoPlatine.Checked, Texttp, Texthp, TextBp, CbfyPlatine, Textawc)
    End Sub

    Private Sub ChkbAutoBeche_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoBeche.CheckedChanged
        Verrouiller_Zones(ChkbAutoBeche.Checked, CbModBeche, CbTypeBeche, CbfyBeche, Textdn)
    End Sub

    '------------------------------------------------
    '       ENREGISTREMENT ET LECTURE DES DONNEES
    '------------------------------------------------
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        ' The file is written by Ecriture_fichier, passed as a delegate to Enregistrer_Projet.
        Enregistrer_Projet(AddressOf Ecriture_fichier)
    End Sub

    ''' <summary>
    ''' Une ligne d'en-tête puis sept lignes de nombres séparés par des espaces : efforts, poteau,
    ''' fondation, platine, tiges, bèche, avertissements. Les choix sont écrits 0/1 et les listes
    ''' par leur index ; BtnFichier les relit dans le même ordre.
    ''' </summary>
    Private Sub Ecriture_fichier(filename As String)
        Dim sw As StreamWriter = Nothing
        Try
            ' File.CreateText overwrites a file that already exists under that name.
            sw = File.CreateText(filename)
            sw.WriteLine("Fichier de sauvegarde de données pour le calcul de pied de poteau articulé")
            sw.WriteLine(Valeur_Zone(TextNced) & " " & Valeur_Zone(TextVed1) & " " & Valeur_Zone(TextNted) & " " & Valeur_Zone(TextVed2) & " " & Valeur_Zone(TextNed3) & " " & Valeur_Zone(TextVedMax) & " " & Valeur_Zone(TextNels) & " " & Valeur_Zone(Textteta))
            ' In VB True converts to -1, so -CInt gives 1 for checked and 0 for unchecked. A list
            ' with nothing selected is written as -1.
            sw.WriteLine(-CInt(RbtnPRS.Checked) & " " & CBMod.SelectedIndex & " " & Valeur_Zone(CBDim) & " " & CBacier.SelectedIndex & " " & Valeur_Zone(Texth) & " " & Valeur_Zone(Textb) & " " & Valeur_Zone(Texttf) & " " & Valeur_Zone(Texttw) & " " & CbAcierPRS.SelectedIndex)
            sw.WriteLine(Valeur_Zone(Textfck) & " " & -CInt(RbtnMortFc.Checked) & " " & Valeur_Zone(Textfcmort) & " " & Valeur_Zone(TextHcal) & " " & -CInt(RbtnHf.Checked) & " " & Valeur_Zone(Texthf))
            sw.WriteLine(-CInt(ChkbAutoPlatine.Checked) & " " & Valeur_Zone(Texthp) & " " & Valeur_Zone(TextBp) & " " & Valeur_Zone(Texttp) & " " & CbfyPlatine.SelectedIndex & " " & Valeur_Zone(Textawc))
            sw.WriteLine(-CInt(ChkbAutoTige.Checked) & " " & CbnbTige.SelectedIndex & " " & CbModelBoulon.SelectedIndex & " " & CbNuance.SelectedIndex & " " & Valeur_Zone(TextEtige))
            sw.WriteLine(-CInt(ChkbAutoBeche.Checked) & " " & CbModBeche.SelectedIndex & " " & Valeur_Zone(CbTypeBeche) & " " & CbfyBeche.SelectedIndex & " " & Valeur_Zone(Textdn))
            sw.WriteLine(-CInt(ChkbAvertiss.Checked))
            sw.Flush()
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message, "Module d'écriture", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' Runs whether or not writing failed, so the file handle is released in both cases.
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub

    ' ON OUVRE UN FICHIER : les sept lignes écrites par Ecriture_fichier (nombre de valeurs de chacune)
    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        ' The array gives the number of values on each line, from the header with 0 to the
        ' warnings line with 1. Affichage reads positions 1 to n on each line, so a change to
        ' Ecriture_fichier must change these counts too.
        Ouvrir_Projet(OpenFileDialog1, {0, 8, 9, 6, 6, 5, 5, 1}, "articulé", AddressOf Affichage)
    End Sub

    ' Remplit la fenêtre : les choix d'abord (leurs gestionnaires vident les zones), puis les valeurs
    Private Sub Affichage(Lignes()() As Double)
        ' Maps a saved zero back to an empty box, e.g. tf 0 gives "" and 10.7 gives "10.7". The
        ' effort boxes use ToString instead, so a zero effort comes back as 0.
        Dim Texte = Function(x As Double) If(x = 0, "", x.ToString)
        TextNced.Text = Lignes(1)(1).ToString : TextVed1.Text = Lignes(1)(2).ToString : TextNted.Text = Lignes(1)(3).ToString : TextVed2.Text = Lignes(1)(4).ToString
        TextNed3.Text = Lignes(1)(5).ToString : TextVedMax.Text = Lignes(1)(6).ToString : TextNels.Text = Lignes(1)(7).ToString : Textteta.Text = Lignes(1)(8).ToString
        ' Both buttons are set explicitly, so the saved flag alone decides the column kind.
        RbtnPRS.Checked = Lignes(2)(1) = 1 : rbtnIPHE.Checked = Lignes(2)(1) = 0
        If rbtnIPHE.Checked Then
            ' The series is selected first, so its handler refills CBDim before the saved size is
            ' put into it.
            CBMod.SelectedIndex = CInt(Lignes(2)(2)) : CBDim.Text = Texte(Lignes(2)(3)) : CBacier.SelectedIndex = CInt(Lignes(2)(4))
        Else
            Texth.Text = Texte(Lignes(2)(5)) : Textb.Text = Texte(Lignes(2)(6)) : Texttf.Text = Texte(Lignes(2)(7)) : Texttw.Text = Texte(Lignes(2)(8)) : CbAcierPRS.SelectedIndex = CInt(Lignes(2)(9))
        End If
        Textfck.Text = Lignes(3)(1).ToString
        ' The option is set before the mortar value so its handler has unlocked Textfcmort when
        ' the value is written.
        RbtnMortFc.Checked = Lignes(3)(2) = 1 : RbtnMortIdBeton.Checked = Lignes(3)(2) = 0
        If RbtnMortFc.Checked Then Textfcmort.Text = Texte(Lignes(3)(3))
        TextHcal.Text = Lignes(3)(4).ToString
        RbtnHf.Checked = Lignes(3)(5) = 1 : RbtnFondAuto.Checked = Lignes(3)(5) = 0
        If RbtnHf.Checked Then Texthf.Text = Texte(Lignes(3)(6))
        ' A saved 1 selects the automatic plate, and the manual plate values on that line are then
        ' ignored.
        ChkbAutoPlatine.Checked = Lignes(4)(1) = 1
        If Not ChkbAutoPlatine.Checked Then
            Texthp.Text = Texte(Lignes(4)(2)) : TextBp.Text = Texte(Lignes(4)(3)) : Texttp.Text = Texte(Lignes(4)(4)) : CbfyPlatine.SelectedIndex = CInt(Lignes(4)(5)) : Textawc.Text = Texte(Lignes(4)(6))
        End If
        ChkbAutoTige.Checked = Lignes(5)(1) = 1
        If Not ChkbAutoTige.Checked Then
            ' The rod count is restored by index while BtnCalcul_Click reads CbnbTige.Text, so the
            ' list order must stay the same between saving and reading.
            CbnbTige.SelectedIndex = CInt(Lignes(5)(2)) : CbModelBoulon.SelectedIndex = CInt(Lignes(5)(3)) : CbNuance.SelectedIndex = CInt(Lignes(5)(4)) : TextEtige.Text = Texte(Lignes(5)(5))
        End If
        ChkbAutoBeche.Checked = Lignes(6)(1) = 1
        If Not ChkbAutoBeche.Checked Then
            ' As for the column, the bèche series comes first so that CbTypeBeche holds its sizes
            ' when the saved size is set.
            CbModBeche.SelectedIndex = CInt(Lignes(6)(2)) : CbTypeBeche.Text = Texte(Lignes(6)(3)) : CbfyBeche.SelectedIndex = CInt(Lignes(6)(4)) : Textdn.Text = Texte(Lignes(6)(5))
        End If
        ' The warnings option travels alone on the last line.
        ChkbAvertiss.Checked = Lignes(7)(1) = 1
    End Sub

End Class
