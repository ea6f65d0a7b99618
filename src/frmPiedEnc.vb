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
    ''' <summary>
    ''' Holds the input controls and the calculation flow for a fixed (moment-resisting) column
    ''' base. BtnCalcul_Click reads the load combinations, column, foundation, plate, rod, shear key
    ''' and stiffness inputs, and converts them to metres, m² and m4. It then passes them to
    ''' Calcul_Pied_Poteau_Encastre and writes the returned resistances, welds and check icons onto
    ''' the result tab. The calculation stores the note name in Note_de_calcul, and BtnNotedeCalcul
    ''' opens it. Ecriture_fichier writes the inputs as numbered lines, and Affichage reads them
    ''' back. Both must keep the same line and value order as the count array in BtnFichier_Click.
    ''' </summary>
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

    ' Nom de la note de calcul rendue par Calcul_Pied_Poteau_Encastre
    Private Note_de_calcul As String

    ' Libellés des résultats, cachés avant le premier calcul
    Private Function Etiquettes_Resultats() As Control()
        ' A new array is built on each call. Cacher_Resultats and the display loop at the end of
        ' BtnCalcul_Click both walk this list, so a result control missing from it is neither
        ' hidden before a calculation nor shown after one.
        Return {lblNcEd, Label82, Label84, Label87, Label108, lblProfilBeche, lblVed1, lblVed2, Label128, Label132, Label116, Label133,
                Label137, Label134, Label142, Label138, Label148, Label144, lblMnPlRd, lblNtfRd, lblnfEd2, Pb1, Pb2, Pb7, Pb8, Pb9, Pb10, Pb11}
    End Function

    ''' <summary>
    ''' Choix par défaut (aucun bouton radio n'est coché dans le concepteur) ; résultats et bouton de
    ''' la note cachés jusqu'au premier calcul, comme frmPiedArti_Load.
    ''' </summary>
    Private Sub frmPiedEnc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Checked raises the CheckedChanged handlers below, so the input zones are locked
        ' or unlocked for these defaults before the form is first shown.
        rbtnIPHE.Checked = True
        RbtnFondAuto.Checked = True
        RbtnMortIdBeton.Checked = True
        RbtnRigiditeAutreCas.Checked = True
        Cacher_Resultats()
    End Sub

    ''' <summary>
    ''' Hides the note button as well, so a note from an earlier calculation cannot be opened once
    ''' the results are hidden again.
    ''' </summary>
    Private Sub Cacher_Resultats()
        BtnNotedeCalcul.Visible = False
        For Each c As Control In Etiquettes_Resultats()
            c.Visible = False
        Next
    End Sub

    Private Sub frmPiedEnc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this window shows the menu form again.
        frmMenu.Visible = True
    End Sub

    '------------------------------------------------
    '                CALCUL
    '------------------------------------------------
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        ' All locals start at zero on each click. A zone that is not read (auto plate, auto key,
        ' free depth, fewer rods) is therefore passed to the calculation as 0.
        Dim fck, fcmort, fyc, fyp, nbTige, fyb, Mod_Prof_beche, type_prof_beche, ossature As Integer
        Dim bc, hc, hwc, tfc, twc, SAc, Wel, Wpl, Iyy, hcal, Hf, hp, bp, tp, Ars, Cl_Fub, extige, mtige, E_Tige, awc, Lc, dn As Double
        ' Index 0 of each array is never filled and stays 0. Combinations use indices 1 to 4,
        ' matching the Nothing placeholder at index 0 of the zone arrays below.
        Dim MEd(4), NEd(4), VEd(4) As Double
        Dim NcRd, Hf1, lbeq, Vrd, VplRd, MnEd, MplRd, NsecEd, NtfRd, P_local_Ame, a_beche, a_sem As Double
        Dim h, b, r, A, Avz, Masse, Iy As Double
        ' Every failed read appends a line to Message and clears Verif, so all input errors are
        ' reported together in one message box instead of stopping at the first one.
        Dim Verif As Boolean = True
        Dim Message As String = String.Empty

        ' Any exception raised while reading, calculating or displaying is caught at the end and
        ' shown through Message_Calcul_Non_Execute. Results already written stay as they are.
        Try
            ' Efforts : N (KN) saisi positif en compression, transmis au calcul positif en traction
            ' (EN 1993-1-8 tableau 6.7) ; M (KN.m) signé ; V (KN) positif
            Dim ZonesN() As TextBox = {Nothing, TextNced, TextNted, TextNed3, TextNed4}
            Dim ZonesV() As TextBox = {Nothing, TextVed1, TextVed2, TextVedMax, TextVed4}
            Dim ZonesM() As TextBox = {Nothing, TextMed1, TextMed2, TextMed3, TextMed4}
            For i As Integer = 1 To 4
                ' In this single-line If, the statements after Else, including Verif = False, run
                ' only when the zone fails validation. Example: 250 typed in TextNced gives NEd(1)
                ' = -250, and the result label later shows -NEd(1) = 250 again.
                If gestionderreur(ErrorProvider1, ZonesN(i), False, False, True) Then NEd(i) = -CDbl(ZonesN(i).Text) Else Message += "Défaut de lecture : NEd combinaison " + i.ToString + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, ZonesV(i), True, False, True) Then VEd(i) = CDbl(ZonesV(i).Text) Else Message += "Défaut de lecture : VEd combinaison " + i.ToString + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, ZonesM(i), False, False, True) Then MEd(i) = CDbl(ZonesM(i).Text) Else Message += "Défaut de lecture : MEd combinaison " + i.ToString + Environment.NewLine : Verif = False
            Next

            ' Poteau : profilé laminé (série = index de CBMod + 1) ou PRS (série 10) ; dimensions
            ' en m, A en m², Iy en m4, W en cm³ (McRd = W.fy/1000 en KN.m)
            If rbtnIPHE.Checked Then
                ' With no series selected, SelectedIndex is -1, so Mod_Prof becomes 0 and the read
                ' is rejected. And is not short-circuiting, so CBDim is still validated and marked
                ' in that case.
                Mod_Prof = CBMod.SelectedIndex + 1
                If CBMod.SelectedIndex >= 0 And gestionderreurCB(CBDim, ErrorProvider1) Then
                    type_prof = CInt(CBDim.Text)
                Else
                    Message += "Erreur sur la nomenclature du profilé" + Environment.NewLine : Verif = False
                End If
                ' Math.Max turns an empty selection (-1) into index 0, so a missing steel grade
                ' silently takes the first entry of Nuances instead of raising an error.
                fyc = Nuances(Math.Max(CBacier.SelectedIndex, 0))
            ElseIf RbtnPRS.Checked Then
                ' Series 10 with size 0 tells Caracteristique_Geometrique to use the h, b, tf and
                ' tw read below instead of a table entry.
                Mod_Prof = 10 : type_prof = 0
                If gestionderreur(ErrorProvider1, Texth, True, False, True) Then h = CDbl(Texth.Text) Else Message += "Défaut de lecture : h" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Textb, True, False, True) Then b = CDbl(Textb.Text) Else Message += "Défaut de lecture : b" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttf, True, False, True) Then tfc = CDbl(Texttf.Text) Else Message += "Défaut de lecture : tf" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttw, True, False, True) Then twc = CDbl(Texttw.Text) Else Message += "Défaut de lecture : tw" + Environment.NewLine : Verif = False
                fyc = Nuances(Math.Max(CbAcierPRS.SelectedIndex, 0))
            Else
                Message += "Choisissez le type de poteau (profilé normalisé ou PRS)" + Environment.NewLine : Verif = False
            End If
            If Verif Then
                ' Called only when every read so far succeeded. h, b, twc, tfc, A, Iy, Wel and Wpl
                ' are read after this call as the section properties, and Verif is checked again
                ' to report a section it could not find.
                Caracteristique_Geometrique(Mod_Prof, type_prof, h, b, twc, tfc, r, A, Avz, Masse, Iy, Wel, Wpl, Verif:=Verif)
                If Not Verif Then Message += "Profilé introuvable dans les tables" + Environment.NewLine
            End If
            ' Runs even when Verif is False, which is harmless because the error exit comes later.
            ' hwc must follow the conversion of tfc to metres. Example: h = 300, tf = 19 gives hc
            ' = 0.3 and hwc = 0.3 - 0.038 = 0.262 m.
            hc = h / 1000 : bc = b / 1000 : tfc = tfc / 1000 : twc = twc / 1000
            hwc = hc - 2 * tfc
            ' Dividing by 10000 takes cm² to m², and dividing by 10^8 takes cm4 to m4. For
            ' example, A = 149.1 cm² becomes 0.01491 m².
            SAc = A / 10000 : Iyy = Iy / 100000000.0

            ' Fondation : fck et mortier en MPa, calage et profondeur en m (0 = profondeur libre)
            If gestionderreur(ErrorProvider1, Textfck, True, False, True) Then fck = CInt(Textfck.Text) Else Message += "Défaut de lecture : fck" + Environment.NewLine : Verif = False
            ' Mortar strength defaults to the concrete strength and is replaced only when the
            ' separate mortar option is checked.
            fcmort = fck
            If RbtnMortFc.Checked Then
                If gestionderreur(ErrorProvider1, Textfcmort, True, False, True) Then fcmort = CInt(Textfcmort.Text) Else Message += "Défaut de lecture : fc mortier" + Environment.NewLine : Verif = False
            End If
            If gestionderreur(ErrorProvider1, TextHcal, True, False, True) Then hcal = CDbl(TextHcal.Text) / 1000 Else Message += "Défaut de lecture : hauteur de calage" + Environment.NewLine : Verif = False
            ' With the automatic depth option, Hf stays 0. The depth check icon at the result
            ' stage treats 0 as always satisfied.
            If RbtnHf.Checked Then
                If gestionderreur(ErrorProvider1, Texthf, True, False, True) Then Hf = CDbl(Texthf.Text) / 1000 Else Message += "Défaut de lecture : profondeur de fondation" + Environment.NewLine : Verif = False
            End If

            ' Platine
            If Not ChkbAutoPlatine.Checked Then
                If gestionderreur(ErrorProvider1, Texthp, True, False, True) Then hp = CDbl(Texthp.Text) / 1000 Else Message += "Défaut de lecture : hp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, TextBp, True, False, True) Then bp = CDbl(TextBp.Text) / 1000 Else Message += "Défaut de lecture : bp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Texttp, True, False, True) Then tp = CDbl(Texttp.Text) / 1000 Else Message += "Défaut de lecture : tp" + Environment.NewLine : Verif = False
                If gestionderreur(ErrorProvider1, Textawc, True, False, True) Then awc = CDbl(Textawc.Text) / 1000 Else Message += "Défaut de lecture : awc" + Environment.NewLine : Verif = False
                fyp = Nuances(Math.Max(CbfyPlatine.SelectedIndex, 0))
            End If

            ' Tiges (nombre par côté) : en dimensionnement automatique le calcul part de 2 tiges M12
            ' classe 4.6 par côté ; la géométrie w, ex (et m pour 4 tiges) est toujours lue.
            nbTige = 2 : Cl_Fub = 4.6 : Ars = Aires_Tiges(0)
            ' The M12 class 4.6 start is taken from the first entries of Aires_Tiges and the
            ' literal 4.6. The manual choices below overwrite these three values only when
            ' automatic rods are off.
            If Not ChkbAutoTige.Checked Then
                If gestionderreurCB(CbnbTige, ErrorProvider1) Then nbTige = CInt(CbnbTige.Text) Else Message += "Défaut de lecture : nombre de tiges" + Environment.NewLine : Verif = False
                ' The combo boxes are tested on SelectedIndex directly, so the error marker is set
                ' here by hand instead of through gestionderreurCB.
                If CbModelBoulon.SelectedIndex >= 0 Then Ars = Aires_Tiges(CbModelBoulon.SelectedIndex) Else ErrorProvider1.SetError(CbModelBoulon, "le champ n'a pas été renseigné!!") : Message += "Défaut de lecture : modèle de tige" + Environment.NewLine : Verif = False
                If CbNuance.SelectedIndex >= 0 Then Cl_Fub = Classes_Tiges(CbNuance.SelectedIndex) Else ErrorProvider1.SetError(CbNuance, "le champ n'a pas été renseigné!!") : Message += "Défaut de lecture : classe des tiges" + Environment.NewLine : Verif = False
            End If
            If gestionderreur(ErrorProvider1, TextEtige, True, False, True) Then E_Tige = CDbl(TextEtige.Text) / 1000 Else Message += "Défaut de lecture : entr'axe des tiges w" + Environment.NewLine : Verif = False
            If gestionderreur(ErrorProvider1, Textex, True, False, True) Then extige = CDbl(Textex.Text) / 1000 Else Message += "Défaut de lecture : ex" + Environment.NewLine : Verif = False
            ' mtige stays 0 unless the rod count is 4 per side, matching
            ' CbnbTige_SelectedIndexChanged, which disables Textm for other counts.
            If nbTige = 4 Then
                If gestionderreur(ErrorProvider1, Textm, True, False, True) Then mtige = CDbl(Textm.Text) / 1000 Else Message += "Défaut de lecture : m" + Environment.NewLine : Verif = False
            End If

            ' Bèche
            If Not chkbautobeche.Checked Then
                Mod_Prof_beche = CbModBeche.SelectedIndex + 1
                If CbModBeche.SelectedIndex >= 0 And gestionderreurCB(CbTypeBeche, ErrorProvider1) Then type_prof_beche = CInt(CbTypeBeche.Text) Else Message += "Erreur sur la nomenclature du profilé de la bèche" + Environment.NewLine : Verif = False
                fyb = Nuances(Math.Max(CbfyBeche.SelectedIndex, 0))
                If gestionderreur(ErrorProvider1, Textdn, True, False, True) Then dn = CDbl(Textdn.Text) / 1000 Else Message += "Défaut de lecture : profondeur de la bèche" + Environment.NewLine : Verif = False
            End If

            ' Rigidité : ossature contreventée 1, autre cas 2 ; hauteur d'étage en m
            ossature = If(RbtnRigiditeContrevente.Checked, 1, 2)
            If gestionderreur(ErrorProvider1, TextLc, True, False, True) Then Lc = CDbl(TextLc.Text) / 1000 Else Message += "Défaut de lecture : hauteur d'étage" + Environment.NewLine : Verif = False

            ' The calculation never starts with incomplete data, and the results shown from a
            ' previous run are left untouched.
            If Verif = False Then
                MessageBox.Show(Message, "Calculette Métal - module Pied de poteau encastré : lecture données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The values displayed below are read from NcRd through a_sem and from Note_de_calcul
            ' after this call. The three check-box states and ossature select which parts the
            ' calculation sizes itself and which it only checks.
            Calcul_Pied_Poteau_Encastre(fck, bc, hc, hwc, tfc, twc, fyc, SAc, Wel, Wpl, Iyy, Mod_Prof, type_prof, hcal, fcmort, Hf,
                                        hp, bp, tp, fyp, ChkbAutoPlatine.Checked, ChkbAvertiss.Checked, ChkbAutoTige.Checked, Ars, Cl_Fub, nbTige, extige, mtige, E_Tige, awc, chkbautobeche.Checked, ossature, Lc,
                                        fyb, dn, Mod_Prof_beche, type_prof_beche, MEd, NEd, VEd, NcRd, Hf1, lbeq, Vrd, VplRd, MnEd, MplRd, NsecEd, NtfRd, P_local_Ame, a_beche, a_sem, Note_de_calcul)
            ' Un calcul arrêté en route (réponse Non, refus) rend la note sans la gorge des soudures, faite en dernier
            If a_sem = 0 Then Cacher_Resultats() : Exit Sub

            ' Résultat (1) : la platine et les tiges dimensionnées par le logiciel ne reviennent que par la note
            If ChkbAutoPlatine.Checked Then
                LblPlatine.Text = "Dimensions de la platine: déterminées par le logiciel (voir la note de calcul)"
                ' NcRd is shown only when the software sizes the plate. For a user plate the
                ' resistance cell shows a dash.
                lblNcrd.Text = NcRd.ToString("#,##0.0")
            Else
                LblPlatine.Text = "Dimensions de la platine: Hp = " + (hp * 1000).ToString("#0") + " mm, Bp = " + (bp * 1000).ToString("#0") + " mm, tp = " + (tp * 1000).ToString("#0") + " mm, S" + fyp.ToString
                lblNcrd.Text = "-"
            End If
            lblNcEd.Text = (-NEd(1)).ToString("#,##0.0")
            ' Example: NEd(1) = -250 and NcRd = 300 give 300 >= 250, so the label reads "KN > NcEd
            ' = ". Pb1 appears only if the plate is also automatic, which matches the visibility
            ' rule applied to Label82 further down.
            Label82.Text = If(NcRd >= -NEd(1), "KN > NcEd = ", "KN < NcEd = ") : Pb1.Visible = ChkbAutoPlatine.Checked And NcRd >= -NEd(1)
            ' Comparison binds tighter than Or, so the icon shows when the depth is free (Hf = 0)
            ' or when the required depth Hf1 fits within the given depth.
            lblHf.Text = Hf1.ToString("#0.00") : Pb2.Visible = Hf = 0 Or Hf1 <= Hf
            ' Looks up the diameter at the position of the Aires_Tiges entry equal to Ars within
            ' 1e-6. If no entry matches, FindIndex returns -1 and Math.Max falls back to the first
            ' diameter.
            Dim Diametre As Integer = Diametres_Tiges(Math.Max(Array.FindIndex(Aires_Tiges, Function(x) Math.Abs(x - Ars) < 0.000001), 0))
            If ChkbAutoTige.Checked Then
                LblChapTige.Text = "Prédimensionnement des tiges d'ancrage"
                lblTige.Text = "Tiges M" + Diametre.ToString + " (nombre et classe : voir la note de calcul)"
            Else
                LblChapTige.Text = "Vérification des tiges d'ancrage"
                ' nbTige counts rods per side, so the total shown is twice that. Example: 2 per
                ' side is displayed as "4 tiges".
                lblTige.Text = (2 * nbTige).ToString + " tiges M" + Diametre.ToString + " classe " + Cl_Fub.ToString + " (" + nbTige.ToString + " par côté)"
            End If
            lblLeq.Text = lbeq.ToString("#0.00")

            ' Résultat (2) : bèche
            lblProfilBeche.Text = "Profilé " + CbModBeche.Items(Math.Max(Mod_Prof_beche - 1, 0)).ToString + " " + type_prof_beche.ToString + "   -   dn " + (dn * 1000).ToString("#0") + "mm"
            ' All shear checks use the third combination, VEd(3), which is read from TextVedMax.
            lblPress.Text = Vrd.ToString("#,##0.0") : lblVed1.Text = VEd(3).ToString("#,##0.0")
            Label128.Text = If(Vrd >= VEd(3), "KN > VEd = ", "KN < VEd = ") : Pb7.Visible = Vrd >= VEd(3)
            lblVnplRd.Text = VplRd.ToString("#,##0.0") : lblVed2.Text = VEd(3).ToString("#,##0.0")
            Label116.Text = If(VplRd >= VEd(3), "KN > VEd = ", "KN < VEd = ") : Pb8.Visible = VplRd >= VEd(3)
            ' The guard avoids a division by zero. Example: VEd(3) = 60 and VplRd = 200 display
            ' "KN (30%)".
            If VplRd > 0 Then Label133.Text = "KN (" + (VEd(3) / VplRd * 100).ToString("#0") + "%)"
            ' The boundary goes to the first branch. With VplRd = 200, VEd(3) = 100 is exactly 50%
            ' and is reported as M-N interaction only.
            If VEd(3) <= 0.5 * VplRd Then
                Label120.Text = "Ved<50%Vnplrd: interaction uniquement M-N (EN1993-1-1§6.2.10(2))"
            Else
                Label120.Text = "Ved>50%Vnplrd: interaction M-V-N, limite d'élasticité réduite (EN1993-1-1§6.2.8(3))"
            End If
            lblMnEd.Text = MnEd.ToString("#,##0.0") : lblMnPlRd.Text = MplRd.ToString("#,##0.0")
            Label137.Text = If(MnEd <= MplRd, "KN.m < MnplRd = ", "KN.m > MnplRd = ") : Pb9.Visible = MnEd <= MplRd
            lblnfEd1.Text = NsecEd.ToString("#,##0.0") : lblNtfRd.Text = NtfRd.ToString("#,##0.0")
            Label142.Text = If(NsecEd <= NtfRd, "KN < NtfRd = ", "KN > NtfRd = ") : Pb10.Visible = NsecEd <= NtfRd
            LblAme.Text = P_local_Ame.ToString("#,##0.0") : lblnfEd2.Text = NsecEd.ToString("#,##0.0")
            Label148.Text = If(P_local_Ame >= NsecEd, "KN > NnfEd = ", "KN < NnfEd = ") : Pb11.Visible = P_local_Ame >= NsecEd

            ' Résultat (3) : soudures
            lblGpoteau.Text = (a_sem * 1000).ToString("#0") : lblGbeche.Text = (a_beche * 1000).ToString("#0")

            ' The picture boxes are skipped because each one's visibility was already set above
            ' from its own check. Showing them all would hide failed checks.
            For Each c As Control In Etiquettes_Resultats()
                If Not TypeOf c Is PictureBox Then c.Visible = True
            Next
            ' NcRd n'est calculé qu'en dimensionnement de la platine : pas de comparaison en vérification
            Label82.Visible = ChkbAutoPlatine.Checked : lblNcEd.Visible = ChkbAutoPlatine.Checked
            ' The button is enabled only here, after a run that reached the weld step, so it opens
            ' the note of the last complete calculation.
            BtnNotedeCalcul.Visible = True : BtnNotedeCalcul.Enabled = True
            TC1.SelectTab(TbResult1)

        Catch ex As Exception
            ' The caption identifies this module in the shared error message routine.
            Message_Calcul_Non_Execute(ex, "Calculette Métal :  Calcul pied de poteau encastré")
        End Try
    End Sub

    'Note de calcul 
    Private Sub BtnNotedeCalcul_Click(sender As Object, e As EventArgs) Handles BtnNotedeCalcul.Click
        ' Before any complete calculation, the button is hidden, so Note_de_calcul is not opened
        ' empty from the user interface.
        Ouvrir_Note(Note_de_calcul)
    End Sub

    '------------------------------------------------
    '                CHOIX DE LA SAISIE
    '------------------------------------------------
    ' Tailles des séries IPN, IPE, HEA/HEB (index 0 à 3 des listes de modèles, série = index + 1)
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        ' The series and size list are refreshed together, so CBDim only offers sizes of the
        ' chosen series. Affichage relies on this when it sets CBMod before CBDim.
        Mod_Prof = CBMod.SelectedIndex + 1
        Liste_Dimensions(Mod_Prof, CBDim)
    End Sub

    Private Sub CBDim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBDim.SelectedIndexChanged
        ' CInt on an empty string would throw, which can happen while the size list is being
        ' refilled. The error marker is cleared once a size is chosen.
        If CBDim.Text <> "" Then type_prof = CInt(CBDim.Text)
        ErrorProvider1.SetError(CBDim, "")
    End Sub

    Private Sub CbModBeche_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbModBeche.SelectedIndexChanged
        ' Refills the shear key size list for the chosen series. Affichage sets CbModBeche first
        ' for this reason.
        Liste_Dimensions(CbModBeche.SelectedIndex + 1, CbTypeBeche)
    End Sub

    ' La distance m entre rangées ne sert qu'avec 4 tiges par côté
    Private Sub CbnbTige_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbnbTige.SelectedIndexChanged
        ' The text is compared rather than the index, so the zone depends on the displayed value
        ' "4" whatever its position in the list.
        If CbnbTige.Text = "4" Then
            Textm.Enabled = True
        Else
            Textm.Text = "" : Textm.Enabled = False
        End If
    End Sub

    ' Profilé normalisé ou PRS : seules les zones du choix fait restent actives
    Private Sub RbtnPRS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPRS.CheckedChanged, rbtnIPHE.CheckedChanged
        ' Both radio buttons raise CheckedChanged on each switch, one unchecking and one checking.
        ' The handler tests the actual states, so the second call only repeats the same locking.
        If rbtnIPHE.Checked Then
            Verrouiller_Zones(False, CBMod, CBDim, CBacier)
            Verrouiller_Zones(True, Texth, Textb, Texttf, Texttw, TextAc, CbAcierPRS)
        ElseIf RbtnPRS.Checked Then
            Verrouiller_Zones(True, CBMod, CBDim, CBacier)
            Verrouiller_Zones(False, Texth, Textb, Texttf, Texttw, TextAc, CbAcierPRS)
            Texth.Focus()
        End If
    End Sub

    Private Sub RbtnMortFc_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMortFc.CheckedChanged, RbtnMortIdBeton.CheckedChanged
        ' True locks the mortar strength zone. It stays editable only while the separate mortar
        ' option is checked.
        Verrouiller_Zones(Not RbtnMortFc.Checked, Textfcmort)
        If RbtnMortFc.Checked Then Textfcmort.Focus()
    End Sub

    Private Sub RbtnFondAuto_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnFondAuto.CheckedChanged, RbtnHf.CheckedChanged
        ' The depth zone is editable only when a given foundation depth is chosen. Otherwise Hf is
        ' passed as 0.
        Verrouiller_Zones(Not RbtnHf.Checked, Texthf)
        If RbtnHf.Checked Then Texthf.Focus()
    End Sub

    ' Tiges automatiques : nombre, modèle et classe vidés et verrouillés ; w, ex et m restent
    ' saisissables, le calcul en a besoin.
    Private Sub ChkbAutoTige_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoTige.CheckedChanged
        Verrouiller_Zones(ChkbAutoTige.Checked, CbnbTige, CbNuance, CbModelBoulon)
    End Sub

    Private Sub ChkbAutoPlatine_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoPlatine.CheckedChanged
        ' These are exactly the plate zones that BtnCalcul_Click skips when the plate is
        ' automatic.
        Verrouiller_Zones(ChkbAutoPlatine.Checked, Texttp, Texthp, TextBp, CbfyPlatine, Textawc)
    End Sub

    Private Sub chkbautobeche_CheckedChanged(sender As Object, e As EventArgs) Handles chkbautobeche.CheckedChanged
        ' These are exactly the shear key zones that BtnCalcul_Click skips when the key is
        ' automatic.
        Verrouiller_Zones(chkbautobeche.Checked, CbModBeche, CbTypeBeche, CbfyBeche, Textdn)
    End Sub

    ' Sélection de tout le texte à l'entrée dans une zone, la frappe remplace alors la valeur
    Private Sub Zone_Enter(sender As Object, e As EventArgs) Handles TextAc.Enter, TextAc.Click, TextBp.Enter, TextBp.Click, TextEtige.Enter, TextEtige.Click,
            TextHcal.Enter, TextHcal.Click, TextMed1.Enter, TextMed1.Click, TextMed2.Enter, TextMed2.Click, TextMed3.Enter, TextMed3.Click, TextMed4.Enter, TextMed4.Click,
            TextNced.Enter, TextNced.Click, TextNed3.Enter, TextNed3.Click, TextNed4.Enter, TextNed4.Click, TextNted.Enter, TextNted.Click, TextVed1.Enter, TextVed1.Click,
            TextVed2.Enter, TextVed2.Click, TextVed4.Enter, TextVed4.Click, TextVedMax.Enter, TextVedMax.Click, Textawc.Enter, Textawc.Click, Textb.Enter, Textb.Click,
            Textb1.Enter, Textb1.Click, Textdn.Enter, Textdn.Click, Textfck.Enter, Textfck.Click, Textfcmort.Enter, Textfcmort.Click, Texth.Enter, Texth.Click,
            Texthf.Enter, Texthf.Click, Texthp.Enter, Texthp.Click, Texttf.Enter, Texttf.Click, Texttf1.Enter, Texttf1.Click, Texttp.Enter, Texttp.Click,
            Texttw.Enter, Texttw.Click, TextLc.Enter, TextLc.Click, Textex.Enter, Textex.Click, Textm.Enter, Textm.Click
        ' Every control in the Handles list is a TextBox, so the cast cannot fail. Because Click
        ' is also handled, each mouse click selects the whole text again.
        Dim Zone As TextBox = CType(sender, TextBox)
        Zone.SelectionStart = 0
        Zone.SelectionLength = Zone.Text.Length
    End Sub

    ' Valeurs positives décimales
    Private Sub Zone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextAc.KeyPress, TextBp.KeyPress, TextEtige.KeyPress, TextHcal.KeyPress,
            TextVed1.KeyPress, TextVed2.KeyPress, TextVed4.KeyPress, TextVedMax.KeyPress, Textawc.KeyPress, Textb.KeyPress, Textb1.KeyPress, Textdn.KeyPress,
            Texth.KeyPress, Texthf.KeyPress, Texthp.KeyPress, Texttf.KeyPress, Texttf1.KeyPress, Texttp.KeyPress, Texttw.KeyPress, TextLc.KeyPress, Textex.KeyPress, Textm.KeyPress
        ' This list holds the dimension and shear zones, which take unsigned decimals. The shear
        ' zones are also read with the positive-value option in BtnCalcul_Click.
        General.Gestion_Keypress(e, CType(sender, TextBox), True, False)
    End Sub

    ' Efforts normaux et moments : signés
    Private Sub Effort_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextNced.KeyPress, TextNted.KeyPress, TextNed3.KeyPress, TextNed4.KeyPress,
            TextMed1.KeyPress, TextMed2.KeyPress, TextMed3.KeyPress, TextMed4.KeyPress
        General.Gestion_Keypress(e, CType(sender, TextBox), False, False)
    End Sub

    ' Résistances du béton et du mortier : MPa entiers
    Private Sub Resistance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Textfck.KeyPress, Textfcmort.KeyPress
        General.Gestion_Keypress(e, CType(sender, TextBox), True, True)
    End Sub

    '------------------------------------------------
    '       ENREGISTREMENT ET LECTURE DES DONNEES
    '------------------------------------------------
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        ' Passes Ecriture_fichier as the writer callback. It receives the file name chosen by
        ' Enregistrer_Projet.
        Enregistrer_Projet(AddressOf Ecriture_fichier)
    End Sub

    ''' <summary>
    ''' Une ligne d'en-tête puis dix lignes de nombres séparés par des espaces : les quatre
    ''' combinaisons (N, V, M tels que saisis), poteau, fondation, platine, tiges, bèche, rigidité et
    ''' avertissements. Les choix sont écrits 0/1 et les listes par leur index ; BtnFichier les
    ''' relit dans le même ordre.
    ''' </summary>
    Private Sub Ecriture_fichier(filename As String)
        ' Declared outside Try, so the Finally block can close a writer that was opened even when
        ' a later write throws.
        Dim sw As StreamWriter = Nothing
        Try
            sw = CreateText(filename)
            sw.WriteLine("Fichier de sauvegarde de données pour le calcul de pied de poteau encastré")
            sw.WriteLine(Valeur_Zone(TextNced) & " " & Valeur_Zone(TextVed1) & " " & Valeur_Zone(TextMed1))
            sw.WriteLine(Valeur_Zone(TextNted) & " " & Valeur_Zone(TextVed2) & " " & Valeur_Zone(TextMed2))
            sw.WriteLine(Valeur_Zone(TextNed3) & " " & Valeur_Zone(TextVedMax) & " " & Valeur_Zone(TextMed3))
            sw.WriteLine(Valeur_Zone(TextNed4) & " " & Valeur_Zone(TextVed4) & " " & Valeur_Zone(TextMed4))
            ' CInt(True) is -1 in Visual Basic, so negating it writes 1 for checked and 0 for
            ' unchecked. A list with no selection writes its index -1.
            sw.WriteLine(-CInt(RbtnPRS.Checked) & " " & CBMod.SelectedIndex & " " & Valeur_Zone(CBDim) & " " & CBacier.SelectedIndex & " " & Valeur_Zone(Texth) & " " & Valeur_Zone(Textb) & " " & Valeur_Zone(Texttf) & " " & Valeur_Zone(Texttw) & " " & Valeur_Zone(TextAc) & " " & CbAcierPRS.SelectedIndex)
            ' The mortar and depth values are written even when their options are off, so each
            ' line always has the count BtnFichier_Click expects.
            sw.WriteLine(Valeur_Zone(Textfck) & " " & -CInt(RbtnMortFc.Checked) & " " & Valeur_Zone(Textfcmort) & " " & Valeur_Zone(TextHcal) & " " & -CInt(RbtnHf.Checked) & " " & Valeur_Zone(Texthf))
            sw.WriteLine(-CInt(ChkbAutoPlatine.Checked) & " " & Valeur_Zone(Texthp) & " " & Valeur_Zone(TextBp) & " " & Valeur_Zone(Texttp) & " " & CbfyPlatine.SelectedIndex & " " & Valeur_Zone(Textawc))
            ' The rod count, model and class are written as list indexes, while w, ex and m are
            ' written as typed.
            sw.WriteLine(-CInt(ChkbAutoTige.Checked) & " " & CbnbTige.SelectedIndex & " " & CbModelBoulon.SelectedIndex & " " & CbNuance.SelectedIndex & " " & Valeur_Zone(TextEtige) & " " & Valeur_Zone(Textex) & " " & Valeur_Zone(Textm))
            sw.WriteLine(-CInt(chkbautobeche.Checked) & " " & CbModBeche.SelectedIndex & " " & Valeur_Zone(CbTypeBeche) & " " & CbfyBeche.SelectedIndex & " " & Valeur_Zone(Textdn))
            ' This last line holds three values: the braced-frame flag, the storey height and the
            ' warnings check box.
            sw.WriteLine(-CInt(RbtnRigiditeContrevente.Checked) & " " & Valeur_Zone(TextLc) & " " & -CInt(ChkbAvertiss.Checked))
            ' Flush forces the buffered lines to disk before the Finally block closes the writer.
            sw.Flush()
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message, "Module d'écriture", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub

    ' ON OUVRE UN FICHIER : les dix lignes écrites par Ecriture_fichier (nombre de valeurs de chacune)
    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        ' Entry k gives the value count of line k: 0 for the header, 3 for each combination, then
        ' 10, 6, 6, 7, 5 and 3. Adding a value to Ecriture_fichier means updating this array and
        ' Affichage together.
        Ouvrir_Projet(OpenFileDialog1, {0, 3, 3, 3, 3, 10, 6, 6, 7, 5, 3}, "encastré", AddressOf Affichage)
    End Sub

    ' Remplit la fenêtre : les choix d'abord (leurs gestionnaires vident les zones), puis les valeurs
    Private Sub Affichage(Lignes()() As Double)
        ' A zero reloads as an empty zone. The combination values, fck and the shim height use
        ' ToString instead, so a saved 0 reappears as "0".
        Dim Texte = Function(x As Double) If(x = 0, "", x.ToString)
        Dim ZonesN() As TextBox = {Nothing, TextNced, TextNted, TextNed3, TextNed4}
        Dim ZonesV() As TextBox = {Nothing, TextVed1, TextVed2, TextVedMax, TextVed4}
        Dim ZonesM() As TextBox = {Nothing, TextMed1, TextMed2, TextMed3, TextMed4}
        For i As Integer = 1 To 4
            ' Each line's values are read from index 1, in the order N, V, M written by
            ' Ecriture_fichier.
            ZonesN(i).Text = Lignes(i)(1).ToString : ZonesV(i).Text = Lignes(i)(2).ToString : ZonesM(i).Text = Lignes(i)(3).ToString
        Next
        ' If the flag is neither 0 nor 1, both buttons end up unchecked and neither branch of the
        ' column input is restored as a profile choice.
        RbtnPRS.Checked = Lignes(5)(1) = 1 : rbtnIPHE.Checked = Lignes(5)(1) = 0
        If rbtnIPHE.Checked Then
            ' CBMod is set first so its handler fills the CBDim list before the size text is
            ' assigned. A saved index of -1 clears the selection.
            CBMod.SelectedIndex = CInt(Lignes(5)(2)) : CBDim.Text = Texte(Lignes(5)(3)) : CBacier.SelectedIndex = CInt(Lignes(5)(4))
        Else
            Texth.Text = Texte(Lignes(5)(5)) : Textb.Text = Texte(Lignes(5)(6)) : Texttf.Text = Texte(Lignes(5)(7)) : Texttw.Text = Texte(Lignes(5)(8)) : TextAc.Text = Texte(Lignes(5)(9)) : CbAcierPRS.SelectedIndex = CInt(Lignes(5)(10))
        End If
        Textfck.Text = Lignes(6)(1).ToString
        RbtnMortFc.Checked = Lignes(6)(2) = 1 : RbtnMortIdBeton.Checked = Lignes(6)(2) = 0
        ' The mortar strength is restored only after the radio buttons have unlocked its zone.
        If RbtnMortFc.Checked Then Textfcmort.Text = Texte(Lignes(6)(3))
        TextHcal.Text = Lignes(6)(4).ToString
        RbtnHf.Checked = Lignes(6)(5) = 1 : RbtnFondAuto.Checked = Lignes(6)(5) = 0
        If RbtnHf.Checked Then Texthf.Text = Texte(Lignes(6)(6))
        ChkbAutoPlatine.Checked = Lignes(7)(1) = 1
        If Not ChkbAutoPlatine.Checked Then
            Texthp.Text = Texte(Lignes(7)(2)) : TextBp.Text = Texte(Lignes(7)(3)) : Texttp.Text = Texte(Lignes(7)(4)) : CbfyPlatine.SelectedIndex = CInt(Lignes(7)(5)) : Textawc.Text = Texte(Lignes(7)(6))
        End If
        ChkbAutoTige.Checked = Lignes(8)(1) = 1
        If Not ChkbAutoTige.Checked Then
            ' Setting CbnbTige raises its handler, which enables or disables Textm. The test on
            ' Textm.Enabled below depends on that having run.
            CbnbTige.SelectedIndex = CInt(Lignes(8)(2)) : CbModelBoulon.SelectedIndex = CInt(Lignes(8)(3)) : CbNuance.SelectedIndex = CInt(Lignes(8)(4))
        End If
        TextEtige.Text = Texte(Lignes(8)(5)) : Textex.Text = Texte(Lignes(8)(6))
        ' With automatic rods, CbnbTige is not restored, so whether m is reloaded depends on the
        ' rod count already shown.
        If Textm.Enabled Then Textm.Text = Texte(Lignes(8)(7))
        chkbautobeche.Checked = Lignes(9)(1) = 1
        If Not chkbautobeche.Checked Then
            ' CbModBeche is set before CbTypeBeche so the size list belongs to the restored
            ' series.
            CbModBeche.SelectedIndex = CInt(Lignes(9)(2)) : CbTypeBeche.Text = Texte(Lignes(9)(3)) : CbfyBeche.SelectedIndex = CInt(Lignes(9)(4)) : Textdn.Text = Texte(Lignes(9)(5))
        End If
        ' A flag other than 0 or 1 leaves both stiffness buttons unchecked. BtnCalcul_Click then
        ' passes ossature = 2.
        RbtnRigiditeContrevente.Checked = Lignes(10)(1) = 1 : RbtnRigiditeAutreCas.Checked = Lignes(10)(1) = 0
        TextLc.Text = Texte(Lignes(10)(2))
        ChkbAvertiss.Checked = Lignes(10)(3) = 1
    End Sub

End Class
