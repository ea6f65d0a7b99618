Imports System.Math
Partial Public Class frmPiedArti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the manual anchor rod entries consistent with the automatic option: checked means the
    ''' four entries are empty and locked, unchecked means they are editable.
    ''' </summary>
    Private Sub ChkbAutoTige_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutoTige.CheckedChanged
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
    Private Sub frmPiedArti_Load(sender As Object, e As EventArgs)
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
        lblNcEd.Visible = False
        Lbl1.Visible = False : lbl2.Visible = False : lbl3.Visible = False : lbl4.Visible = False : lbl5.Visible = False : lbl6.Visible = False : lbl7.Visible = False : lbl8.Visible = False : lbl9.Visible = False : lbl10.Visible = False
        lblNtEd1.Visible = False : lblNtEd2.Visible = False : lblNtEd3.Visible = False : lblProfilBeche.Visible = False
        lblVed1.Visible = False : lblVed2.Visible = False
        lbl11.Visible = False : lbl12.Visible = False : lbl13.Visible = False : lbl14.Visible = False : lbl15.Visible = False : lbl16.Visible = False : lbl17.Visible = False : lbl18.Visible = False : lbl19.Visible = False : lbl20.Visible = False
        lblMnPlRd.Visible = False : lblNtfRd.Visible = False : lblnfEd2.Visible = False
        LblRig1.Visible = False : LblRig2.Visible = False : LblRig3.Visible = False : LblRig4.Visible = False : LblRig5.Visible = False : LblRig6.Visible = False : LblRig7.Visible = False
    End Sub

End Class
