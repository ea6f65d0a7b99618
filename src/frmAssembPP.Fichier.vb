' Saves and reloads the data of a bolted connection calculation as a plain text file.
' Ecriture_fichier writes one header line, then groups of space-separated values, one group per
' line, with each bolt row count followed by that many row values. The button handler asks the
' user for a file and passes it to Lecture_chaine together with every input variable and the
' Formule flag, then to Affichage with the same list when Formule is still True. A field added to
' the file must go into the writer's line layout and into both of these call lists at the same
' position.
Imports System.IO

Partial Public Class frmAssembPP
    Inherits System.Windows.Forms.Form

#Region "Ecriture-Lecture Fichier"
    ''' <summary>
    ''' Every value is turned into text by string concatenation, so numbers follow the current
    ''' culture's formatting and Booleans come out as True or False. A reader must split on spaces
    ''' and parse with the same culture.
    ''' </summary>
    Private Sub Ecriture_fichier(filename As String, Raide As Boolean, Assemblage As Integer, Traversant As Boolean, Cat_Cisaill As Integer, Cat_Tract As Integer, Mod_Prof As Integer,
     type_prof As Integer, thu As Double, thd As Double, Ar As Double, fyC As Integer, lc As Double, Mod_Prof_PG As Integer, type_prof_PG As Integer, fyPG As Integer,
     Mod_Prof_PD As Integer, type_prof_PD As Integer, fyPD As Integer, LbG As Double, LbD As Double, kb As Integer, LjarG As Double, LjarD As Double, αG As Double, αD As Double,
     hpG As Double, bpG As Double, tpG As Double, epuG As Double, epdG As Double, fyPlG As Integer, abstG As Double, abwG As Double, abscG As Double, Soudure_AutoG As Boolean,
     hpD As Double, bpD As Double, tpD As Double, epuD As Double, epdD As Double, fyPlD As Integer, abstD As Double, abwD As Double, abscD As Double, Soudure_AutoD As Boolean, fyS As Integer,
     Nb1 As Double, Nb2 As Double, Nc1 As Double, Nc2 As Double, Vb1 As Double, Vb2 As Double, Vc1 As Double, Vc2 As Double, Mb1 As Double, Mb2 As Double, Mc1 As Double, Mc2 As Double,
     Nb1S As Double, Nb2S As Double, Vb1S As Double, Vb2S As Double, classeG As Double, DiamG As Double, nbRG As Integer, e1G As Double, e2G As Double, YG() As Double,
     classeD As Double, DiamD As Double, nbRD As Integer, e1D As Double, e2D As Double, YD() As Double, Ks As Double, µ As Double)
        Dim i As Integer

        ' Starts as Nothing so the Finally block can tell whether CreateText got as far as opening
        ' the file before a failure.
        Dim Chemin_Fichier As StreamWriter = Nothing
        Try
            ' CreateText replaces any file already at this path, so saving over an existing
            ' project overwrites it completely.
            Chemin_Fichier = File.CreateText(filename)
            Chemin_Fichier.WriteLine("Fichier de sauvegarde de données pour le calcul d'assemblages boulonnées")
            Chemin_Fichier.WriteLine(Assemblage & " " & Traversant)
            Chemin_Fichier.WriteLine(Cat_Cisaill & " " & Cat_Tract)
            ' Raide is the first parameter but is written as the third field of this line, after
            ' Mod_Prof and type_prof.
            Chemin_Fichier.WriteLine(Mod_Prof & " " & type_prof & " " & Raide & " " & thu & " " & thd & " " & Ar & " " & fyC & " " & lc)
            Chemin_Fichier.WriteLine(Mod_Prof_PG & " " & type_prof_PG & " " & fyPG & " " & LbG)
            Chemin_Fichier.WriteLine(Mod_Prof_PD & " " & type_prof_PD & " " & fyPD & " " & LbD & " " & kb)
            Chemin_Fichier.WriteLine(LjarG & " " & αG & " " & LjarD & " " & αD)
            Chemin_Fichier.WriteLine(hpG & " " & bpG & " " & tpG & " " & epuG & " " & epdG & " " & fyPlG)
            ' The field order here is abstG, abscG, abwG, which is not the order of the parameters
            ' (abwG comes before abscG), and the right-hand line below uses the same order.
            Chemin_Fichier.WriteLine(abstG & " " & abscG & " " & abwG & " " & Soudure_AutoG)
            Chemin_Fichier.WriteLine(hpD & " " & bpD & " " & tpD & " " & epuD & " " & epdD & " " & fyPlD)
            Chemin_Fichier.WriteLine(abstD & " " & abscD & " " & abwD & " " & Soudure_AutoD & " " & fyS)
            ' Each force line holds N, V, M and then the two S values. For example Nb1=10, Vb1=5,
            ' Mb1=2, Nb1S=0, Vb1S=1 gives "10 5 2 0 1".
            Chemin_Fichier.WriteLine(Nb1 & " " & Vb1 & " " & Mb1 & " " & Nb1S & " " & Vb1S)
            Chemin_Fichier.WriteLine(Nb2 & " " & Vb2 & " " & Mb2 & " " & Nb2S & " " & Vb2S)
            Chemin_Fichier.WriteLine(Nc1 & " " & Vc1 & " " & Mc1)
            Chemin_Fichier.WriteLine(Nc2 & " " & Vc2 & " " & Mc2)
            Chemin_Fichier.WriteLine(DiamG & " " & classeG)
            Chemin_Fichier.WriteLine(e1G & " " & e2G)
            ' The row count comes on its own line before the rows, so a reader knows how many of
            ' the following lines belong to YG.
            Chemin_Fichier.WriteLine(nbRG)
            ' The rows are 1-based, so YG(0) is never written and YG must have at least nbRG+1
            ' elements. With nbRG=0 the loop is skipped and the next line is DiamD.
            For i = 1 To nbRG
                Chemin_Fichier.WriteLine(YG(i))
            Next
            Chemin_Fichier.WriteLine(DiamD & " " & classeD)
            Chemin_Fichier.WriteLine(e1D & " " & e2D)
            Chemin_Fichier.WriteLine(nbRD)
            For i = 1 To nbRD
                Chemin_Fichier.WriteLine(YD(i))
            Next
            Chemin_Fichier.WriteLine(Ks & " " & µ)
            Chemin_Fichier.Flush()
        Catch e As Exception
            Dim ErreurTexte As String = String.Empty
            ' Any failure to create or write the file is reported to the user here and not passed
            ' on to the caller, so the caller cannot tell whether the save worked.
            ErreurTexte = "Le fichier n'a pas pu être ouvert ou écrit" & Environment.NewLine & "Vérifiez que le nom du fichier et son chemin d'accès soient exact" & Environment.NewLine & Environment.NewLine & "Exception: " & e.Message
            MessageBox.Show(ErreurTexte, "Module écriture fichier génération assemblage", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Close also runs after an exception. It is skipped only when CreateText itself failed
            ' and left the writer as Nothing.
            If Not Chemin_Fichier Is Nothing Then
                Chemin_Fichier.Close()
            End If
        End Try
    End Sub

#End Region


#Region " Méthodes Buttons "

    '// Lecture du fichier
    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        Dim chaine As String
        ' Set to True before the read. The later check skips the display when it has been set to
        ' False.
        Dim Formule As Boolean = True
        Dim Traversant As Boolean
        Dim Mod_Prof As Integer
        Dim Raide As Boolean
        Dim fyC As Integer
        Dim Texte As Integer
        Dim Mod_Prof_PG As Integer
        Dim type_prof_PG As Integer
        Dim fyPG As Integer
        Dim Mod_Prof_PD As Integer
        Dim type_prof_PD As Integer
        Dim fyPD As Integer
        Dim Assemblage As Integer
        Dim Cat_Cisaill As Integer
        Dim Cat_Traction As Integer
        Dim kb As Integer
        Dim fyPlG As Integer
        Dim fyPlD As Integer
        Dim fyS As Integer
        Dim Soudure_AutoG As Boolean
        Dim Soudure_AutoD As Boolean
        Dim thu As Double
        Dim thd As Double
        Dim Ar As Double
        Dim lc As Double
        Dim LbG As Double
        Dim LbD As Double
        Dim LjarG As Double
        Dim LjarD As Double
        Dim αG As Double
        Dim αD As Double
        Dim hpG As Double
        Dim bpG As Double
        Dim tpG As Double
        Dim epuG As Double
        Dim epdG As Double
        Dim hpD As Double
        Dim bpD As Double
        Dim tpD As Double
        Dim epuD As Double
        Dim epdD As Double

        Dim abstG As Double
        Dim abwG As Double
        Dim abscG As Double
        Dim abstD As Double
        Dim abwD As Double
        Dim abscD As Double

        Dim Nb1 As Double
        Dim Vb1 As Double
        Dim Mb1 As Double
        Dim Nb1S As Double
        Dim Vb1S As Double
        Dim Nb2 As Double
        Dim Vb2 As Double
        Dim Mb2 As Double
        Dim Nb2S As Double
        Dim Vb2S As Double
        Dim Nc1 As Double
        Dim Vc1 As Double
        Dim Mc1 As Double
        Dim Nc2 As Double
        Dim Vc2 As Double
        Dim Mc2 As Double

        Dim classeG As Double
        Dim DiamG As Double
        Dim nbRG As Integer
        ' Yg and Yd are created with two elements (indices 0 and 1), matching the 1-based row
        ' layout of the file.
        Dim Yg(1) As Double
        Dim e1G As Double
        Dim e2G As Double

        Dim classeD As Double
        Dim DiamD As Double
        Dim nbRD As Integer
        Dim Yd(1) As Double
        Dim e1D As Double
        Dim e2D As Double

        Dim Ks As Double
        Dim µ As Double

        OpenFileDialog1.Title = "Ouvrir le projet"
        ' Points to a Data folder inside the parent of the working directory. For example, a
        ' working directory of ...\bin gives ...\Data.
        OpenFileDialog1.InitialDirectory = Directory.GetParent(Directory.GetCurrentDirectory).ToString & "\Data"
        OpenFileDialog1.Filter = "Fichiers textes (*.txt)|*.txt|Fichiers textes (*.rtf)|*.rtf|Tous les fichiers (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        ' Puts the working directory back after the dialog closes. The InitialDirectory above is
        ' built from that directory, so it must not change.
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' An empty FileName is also treated as no file chosen.
        If OpenFileDialog1.FileName <> "" Then
            chaine = OpenFileDialog1.FileName
            ' The arguments are the locals declared above, in the same order that Affichage
            ' receives them below, with the file path added first and Formule added last.
            Lecture_chaine(chaine, Traversant, Mod_Prof, Raide, fyC, Texte, Mod_Prof_PG, type_prof_PG, hpG, bpG, tpG,
                           fyPG, lc, Mod_Prof_PD, type_prof_PD, fyPD, Assemblage, Cat_Cisaill, Cat_Traction, LbG, LbD, kb,
                           LjarG, LjarD, αG, αD, thu, thd, Ar, epuG, epdG, fyPlG, abwG, abstG, abscG, Soudure_AutoG,
                           hpD, bpD, tpD, epuD, epdD, fyPlD, abwD, abstD, abscD, Soudure_AutoD, fyS,
                           Nb1, Vb1, Mb1, Nb1S, Vb1S, Nb2, Vb2, Mb2, Nb2S, Vb2S, Nc1, Vc1, Mc1, Nc2, Vc2, Mc2,
                           classeG, DiamG, nbRG, e1G, e2G, Yg, classeD, DiamD, nbRD, e1D, e2D, Yd, Ks, µ,
                           Formule)

            ' Affichage is reached only when Formule is still True after the read.
            If Formule = False Then
                Exit Sub
            End If
            ' Shows the values that are in the locals after Lecture_chaine returns, including the
            ' Yg and Yd arrays and their nbRG and nbRD counts.
            Affichage(Traversant, Mod_Prof, Raide, fyC, Texte, Mod_Prof_PG, type_prof_PG, hpG, bpG, tpG,
      fyPG, lc, Mod_Prof_PD, type_prof_PD, fyPD, Assemblage, Cat_Cisaill, Cat_Traction, LbG, LbD, kb,
      LjarG, LjarD, αG, αD, thu, thd, Ar, epuG, epdG, fyPlG, abwG, abstG, abscG, Soudure_AutoG,
      hpD, bpD, tpD, epuD, epdD, fyPlD, abwD, abstD, abscD, Soudure_AutoD, fyS,
      Nb1, Vb1, Mb1, Nb1S, Vb1S, Nb2, Vb2, Mb2, Nb2S, Vb2S, Nc1, Vc1, Mc1, Nc2, Vc2, Mc2,
      classeG, DiamG, nbRG, e1G, e2G, Yg, classeD, DiamD, nbRD, e1D, e2D, Yd, Ks, µ)

        End If

    End Sub


#End Region

End Class
