' Keeps the program's shared working objects (the job in Aff, the objects Pan, Steel and Ptre, and
' six lists of load combinations) together with the helpers that fill, check and store them. Text
' boxes are filtered key by key, and text and combo boxes are checked through an ErrorProvider. A
' save writes a small index text file naming three XML files stamped with the time, then
' serializes the objects into them; a load reads the index back through Lecture_Gen and replaces
' the shared objects. The configuration file is read and written line by line in one fixed order,
' so both routines must change together.
Imports System.IO
Imports System.Collections.Generic
Imports System.Xml.Serialization


Module General
    ' Nuances d'acier (fy en MPa) des listes d'acier des fenêtres, dans l'ordre des éléments
    ' (S 235 à S 460).
    Public ReadOnly Nuances() As Integer = {235, 275, 355, 420, 460}
    Public FichierAide As Integer

    ''' <summary>
    ''' Aff holds the job settings, including the folders msgResult and msgData read from the
    ''' configuration file; Initialisation and a load replace this instance with a new one, so a
    ''' reference taken earlier keeps pointing to the previous object.
    ''' </summary>
    Public Aff As New ClsAffaire
    ''' <summary>
    ''' Pan, Steel and Ptre are replaced by Mise_a_zero_generale and by DeSerializeSysKeys;
    ''' SaveXmlData and LoadXmlData choose their XmlSerializer from the runtime type of these
    ''' objects, so they must not be Nothing when a save or load runs.
    ''' </summary>
    Public Pan As New ClsPanne

    Public Steel As New Acier
    Public Ptre As New ClsPoutre

    'Récupération des combinaisons ELU, ELS et EL accidentels + tri à la création

    Public CombELU_StrY As New List(Of ClsCombinaison)
    ''' <summary>
    ''' These six lists, a Y and a Z list for each kind, are only emptied with Clear in
    ''' Mise_a_zero_generale and never replaced, so a reference held elsewhere stays valid and sees
    ''' the emptied list.
    ''' </summary>
    Public CombELU_StrZ As New List(Of ClsCombinaison)

    Public CombELS_CarY As New List(Of ClsCombinaison)
    Public CombELS_CarZ As New List(Of ClsCombinaison)

    Public CombEL_AccY As New List(Of ClsCombinaison)
    Public CombEL_AccZ As New List(Of ClsCombinaison)

    Public Fichier_IPE, Fichier_HE_HL, Fichier_IPN, Fichier_Rail As String
    Public Fichier_CAE As String
    ''' <summary>
    ''' Set to True by SerializeData just before the XML files are written and cleared by
    ''' SerializeSysKeys on any failure, so the success message appears only when every file of the
    ''' save was written.
    ''' </summary>
    Private Serialisation_OK As Boolean

    ''' <summary>
    ''' Starts a fresh job: a new Aff first, then the same reset as Mise_a_zero_generale.
    ''' </summary>
    Sub Initialisation()
        Aff = New ClsAffaire
        Call Mise_a_zero_generale()

    End Sub


    ''' <summary>
    ''' Resets the calculation objects and empties the combination lists but leaves Aff alone, so
    ''' the job settings and folders loaded from the configuration file survive this reset.
    ''' </summary>
    Sub Mise_a_zero_generale()
        Pan = New ClsPanne
        Steel = New Acier
        Ptre = New ClsPoutre

        CombELU_StrY.Clear()
        CombELU_StrZ.Clear()
        CombELS_CarY.Clear()
        CombELS_CarZ.Clear()
        CombEL_AccY.Clear()
        CombEL_AccZ.Clear()

    End Sub

    ''' <summary>
    ''' Validates a numeric TextBox and reports through EP1, returning True only when every
    ''' requested check passes. Each failing check overwrites the previous message, so the one shown
    ''' is the last that failed; for example "-2" with Positif parses, then fails the sign test and
    ''' returns False with the "positive" message.
    ''' </summary>
    Function gestionderreur(ByRef EP1 As ErrorProvider, ByVal e As TextBox,
        Optional ByVal Positif As Boolean = False,
        Optional ByVal Negatif As Boolean = False, Optional Champ_Obligatoire As Boolean = False) As Boolean
        Dim chaine As String
        Dim Nombre As Double
        Dim estUnNombre, Verif_num As Boolean
        gestionderreur = True
        Try
            ' An empty required field fails at once, before any other check runs.
            If Champ_Obligatoire Then
                If e.Text = "" Then
                    EP1.SetError(e, "le champ n'a pas été renseigné!!")
                    gestionderreur = False

                    Exit Function
                End If
            End If
            ' When the field is optional, an empty box is written back as "0", so the user sees
            ' the zero and the checks below treat it as that value.
            If e.Text = "" Then
                e.Text = "0"
            End If

            Verif_num = True

            chaine = String.Empty

            chaine = Convert.ToString(e.Text)
            ' Only ASCII spaces are trimmed, and the comma is turned into a dot before the parse.
            chaine = chaine.Trim(New Char() {Chr(32)})
            chaine = chaine.Replace(",", ".")

            ' Thousands separators are accepted here but not in gestionderreurCB. Nombre is not
            ' used afterwards; only whether the parse succeeded counts.
            estUnNombre = Double.TryParse(chaine, System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint Or System.Globalization.NumberStyles.AllowThousands, System.Globalization.NumberFormatInfo.CurrentInfo, Nombre)

            If estUnNombre = False Then
                EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
                gestionderreur = False
            End If

            If Positif Then
                ' The sign checks compare the raw Text with 0 through Visual Basic's implicit
                ' string-to-number conversion, not the parsed Nombre; text that cannot convert
                ' throws, and the Catch then puts the exception text on the control. Zero passes
                ' both the Positif and the Negatif test.
                If e.Text < 0 Then
                    EP1.SetError(e, "la valeur doit être positive !!")
                    gestionderreur = False
                End If
            End If

            If Negatif Then
                If e.Text > 0 Then
                    EP1.SetError(e, "la valeur doit être négative !!")
                    gestionderreur = False
                End If
            End If

            ' The error mark is cleared only when all checks passed, so a field the user has
            ' corrected loses its mark on the next call.
            If gestionderreur Then
                EP1.SetError(e, "")
            End If
        Catch ex As Exception
            EP1.SetError(e, ex.Message)
            gestionderreur = False
        End Try
    End Function


    ''' <summary>
    ''' Same numeric check for a ComboBox, always as a required field and without sign tests; "12,5"
    ''' is turned into "12.5" before the parse, and an empty box fails with the not-filled message.
    ''' </summary>
    Function gestionderreurCB(ByVal e As ComboBox, ByRef ep1 As ErrorProvider) As Boolean
        Dim chaine As String
        Dim Nombre As Double
        Dim estUnNombre, Verif_num As Boolean
        gestionderreurCB = True
        Try
            If e.Text = "" Then
                ep1.SetError(e, "le champ n'a pas été renseigné!!")
                gestionderreurCB = False
            ElseIf e.Text <> "" Then
                Verif_num = True

                chaine = Convert.ToString(e.Text)
                chaine = chaine.Trim(New Char() {Chr(32)})
                chaine = chaine.Replace(",", ".")

                estUnNombre = Double.TryParse(chaine, System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint, System.Globalization.NumberFormatInfo.CurrentInfo, Nombre)

                If estUnNombre = False Then
                    ep1.SetError(e, "le champ n'est pas une valeur numérique !!")
                    gestionderreurCB = False
                Else
                    ep1.SetError(e, "")
                    gestionderreurCB = True
                End If
            End If

        Catch ex As Exception
            ep1.SetError(e, ex.Message)
            gestionderreurCB = False
        End Try

    End Function

    ''' <summary>
    ''' Returns 1 for the keys Gestion_Keypress lets through unchanged (backspace, the dot and the
    ''' ten digits) and 0 for every other character.
    ''' </summary>
    Private Function CheckUnicode(ByVal ee As KeyPressEventArgs) As Integer
        CheckUnicode = 1
        If ee.KeyChar = Convert.ToChar(8) Then Exit Function : 'delete en cours de saisie
        If ee.KeyChar = "." Then Exit Function
        If ee.KeyChar = "0" Then Exit Function
        If ee.KeyChar = "1" Then Exit Function
        If ee.KeyChar = "2" Then Exit Function
        If ee.KeyChar = "3" Then Exit Function
        If ee.KeyChar = "4" Then Exit Function
        If ee.KeyChar = "5" Then Exit Function
        If ee.KeyChar = "6" Then Exit Function
        If ee.KeyChar = "7" Then Exit Function
        If ee.KeyChar = "8" Then Exit Function
        If ee.KeyChar = "9" Then Exit Function
        CheckUnicode = 0
    End Function

    ''' <summary>
    ''' Ouvre dans l'éditeur la note de calcul Nom, rangée dans le dossier des résultats.
    ''' </summary>
    Public Sub Ouvrir_Note(ByVal Nom As String)
        Dim Afficher As New Editeur.frmEdit
        ' The path is joined with a backslash after Aff.msgResult, so a msgResult already ending
        ' in a separator gives a doubled one.
        Afficher.Affichage_frmEdit(Aff.msgResult + "\" + Nom)
    End Sub

    ''' <summary>
    ''' Message d'un calcul interrompu par une exception (texte et pile), sous le titre de la fenêtre.
    ''' </summary>
    Public Sub Message_Calcul_Non_Execute(ByVal ex As Exception, ByVal Titre As String)
        Dim strError As String = "Calcul non exécuté" + Environment.NewLine +
                   "Exception: " + Environment.NewLine +
                   ex.Message + Environment.NewLine + ex.StackTrace
        MessageBox.Show(strError, Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Tailles proposées pour une série de profilés, codes de Caracteristique_Geometrique : 1 IPN
    ''' (80 à 600), 2 IPE (80 à 600), 3 HEA et 4 HEB (100 à 1000). La liste est vidée d'abord ;
    ''' tout autre code la laisse vide.
    ''' </summary>
    Public Sub Liste_Dimensions(ByVal Serie As Integer, ByVal CbDimension As ComboBox)
        CbDimension.Items.Clear()
        Select Case Serie
            Case 1
                CbDimension.Items.AddRange(New Object() {"80", "100", "120", "140", "160", "180", "200", "220", "240", "260", "280", "300", "320", "340", "360", "380", "400", "450", "500", "550", "600"})
            Case 2
                CbDimension.Items.AddRange(New Object() {"80", "100", "120", "140", "160", "180", "200", "220", "240", "270", "300", "330", "360", "400", "450", "500", "550", "600"})
            Case 3, 4
                CbDimension.Items.AddRange(New Object() {"100", "120", "140", "160", "180", "200", "220", "240", "260", "280", "300", "320", "340", "360", "400", "450", "500", "550", "600", "650", "700", "800", "900", "1000"})
        End Select
    End Sub

    ''' <summary>
    ''' Filters a key typed into a numeric TextBox in its KeyPress event; setting ee.Handled to True
    ''' drops the key. Backspace, digits and a first decimal point reach the box; the unshifted
    ''' top-row characters of a French AZERTY keyboard (&amp;, é, ", ', (, -, è, _, ç, à) become the
    ''' digits 1 to 0 appended at the end of the text, and every other key is dropped. entier
    ''' forbids a decimal point, and positif turns "-" into 6 instead of a sign.
    ''' </summary>
    Sub Gestion_Keypress(ByRef ee As KeyPressEventArgs, ByVal text1 As TextBox,
                         Optional ByVal positif As Boolean = False, Optional ByVal entier As Boolean = False)
        Dim texte As String
        Dim sel As Boolean

        sel = False

        ' When the whole text is selected, the box is cleared so the new key replaces it, and sel
        ' then blocks a separator as first character. An empty box also counts as fully selected
        ' (0 = 0), so a field can never start with "," or ".".
        If text1.SelectionLength = text1.Text.Length Then
            text1.Clear()
            sel = True
        End If

        ' Dans le cas o la touche enfonce est le point ou la virgule 
        If ee.KeyChar = "," Then
            ' Si aucun texte n'a t slectionn, on autorise l'insertion 
            If (Not sel And Not entier) Then
                ' The test looks for both a dot and a comma, so "12.5" refuses a second separator;
                ' otherwise a dot is appended at the end of the text, not at the caret.
                texte = text1.Text
                'Si l'utilisateur a dj saisi un point, il n'est plus possible de saisir un nouveau point...
                If texte.Contains(".") OrElse texte.Contains(",") Then
                    ee.Handled = True
                    Exit Sub
                End If
                'Sinon, le caractre sera saisi avec un point !
                text1.Text = text1.Text & "."
                text1.SelectionStart = text1.TextLength + 1
            End If
            ' Reached whether or not a dot was appended, so the typed comma itself never reaches
            ' the box; in an integer field or a fully selected one it is simply dropped.
            ee.Handled = True
            Exit Sub
        End If

        ' A dot that passes these tests is not handled here; it falls through to CheckUnicode,
        ' which lets the TextBox insert it at the caret.
        If ee.KeyChar = "." Then
            If sel Then ee.Handled = True : Exit Sub
            If entier Then
                ee.Handled = True 'ON NE PREND PAS EN COMPTE LE SIGNE POINT
                Exit Sub
            Else
                texte = text1.Text
                If texte.Contains(".") OrElse texte.Contains(",") Then
                    ee.Handled = True
                    Exit Sub
                End If
            End If
        End If

        ' Each mapped character below appends its digit at the end of the text whatever the caret
        ' position, then drops the original key.
        If ee.KeyChar = "&" Then
            text1.Text = text1.Text & "1"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "é" Then
            text1.Text = text1.Text & "2"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = Convert.ToChar(34) Then 'guillemet anglais "
            text1.Text = text1.Text & "3"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "'" Then
            text1.Text = text1.Text & "4"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "(" Then
            text1.Text = text1.Text & "5"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        ' With positif, "-" is the AZERTY key for 6 and gives that digit; otherwise "-" replaces
        ' the whole text with a lone minus sign, so a sign can only start a new value.
        If positif = True Then
            If ee.KeyChar = "-" Then
                text1.Text = text1.Text & "6"
                text1.SelectionStart = text1.TextLength + 1
                ee.Handled = True
                Exit Sub
            End If
        Else
            If ee.KeyChar = "-" Then
                text1.Text = "-"
                text1.SelectionStart = text1.TextLength + 1
                ee.Handled = True
                Exit Sub
            End If
        End If
        If ee.KeyChar = "è" Then
            text1.Text = text1.Text & "7"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "_" Then
            text1.Text = text1.Text & "8"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "ç" Then
            text1.Text = text1.Text & "9"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If
        If ee.KeyChar = "à" Then
            text1.Text = text1.Text & "0"
            text1.SelectionStart = text1.TextLength + 1
            ee.Handled = True
            Exit Sub
        End If

        ' Any key not caught above goes through CheckUnicode: digits, backspace and a dot that
        ' passed the earlier test are left for the TextBox, everything else is dropped.
        If CheckUnicode(ee) = 0 Then ee.Handled = True : Exit Sub
    End Sub

    Sub Variables_generales()
    End Sub


    ''' <summary>
    ''' Splits a full path at its last backslash or slash (Mono's dialogs give "/"): Racine gets
    ''' the folder, and Chemin keeps the separator plus the name, so "C:\a\b.txt" gives "C:\a" and
    ''' "\b.txt". With no separator, Substring throws, a message is shown, Verif becomes False and
    ''' Racine is unchanged.
    ''' </summary>
    Sub Lecture_chaine_Racine(ByRef Chemin As String, ByRef Racine As String, ByRef Verif As Boolean)
        Try
            Chemin.Trim(New Char() {Chr(32), Chr(44), Chr(59), Chr(95), Chr(58)})

            Racine = Chemin.Substring(0, Chemin.LastIndexOfAny({"\"c, "/"c}))
            Chemin = Chemin.Substring(Chemin.LastIndexOfAny({"\"c, "/"c}))
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture de la chaine " + Chemin.ToString() + Environment.NewLine +
                            ex.Message + ex.StackTrace, "Module Lecture_Chaine",
MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            ' Verif is only cleared here, never set to True, so the caller must start it as True;
            ' SerializeData does so before its call.
            Verif = False
        End Try


    End Sub


    ''' <summary>
    ''' Module pour la sauvegarde de fichier.
    ''' </summary>
    ''' <param name="Fichier_serialise"></param>
    ''' <remarks>
    ''' incrémente de mise en forme de la date et de l'heure
    ''' + sauvegarde des données dans un fichier de type xml
    ''' </remarks>
    Sub SerializeData(ByVal Fichier_serialise As Integer)

        Dim Nom_Fichier_Panne As String
        Dim Nom_Fichier_Poutre As String
        Dim Nom_Fichier_Acier As String
        Dim Nom_Fichier_Affaire As String


        Nom_Fichier_Panne = String.Empty
        Nom_Fichier_Poutre = String.Empty
        Nom_Fichier_Acier = String.Empty
        Nom_Fichier_Affaire = String.Empty

        Dim Repertoire_DATA_Affaire, Racine As String
        Dim Verif As Boolean

        ' Aff.FileName is copied into a local because Lecture_chaine_Racine takes it ByRef and
        ' cuts it down to the name; Aff.FileName stays whole for File.CreateText below, and Racine
        ' receives the folder of the index file.
        Repertoire_DATA_Affaire = Aff.FileName
        Racine = String.Empty
        Verif = True
        Call Lecture_chaine_Racine(Repertoire_DATA_Affaire, Racine, Verif)
        ' Saving into a folder other than the configured data folder needs the user's consent: No
        ' stops the save before any file is touched, Yes keeps Racine as the target folder.
        If Racine <> Aff.msgData Then
            'Affichage de la requete de confirmation
            Dim Message_requete As String = String.Empty
            Message_requete = "Le répertoire de sauvegarde des données" + Environment.NewLine +
                            "(= " + Racine.ToString() + ") " + Environment.NewLine +
            "est différent de celui renseigné dans le menu Configuration et qui se trouve dans le fichier en cours de sauvegarde" +
            Environment.NewLine + "(= " + Aff.msgData + ")." + Environment.NewLine + Environment.NewLine +
            "Souhaitez-vous continuer (= Oui) ou interrompre la sauvegarde et modifier le répertoire de sauvegarde par défaut (= Non) ?"
            Dim reponse_message_requete As DialogResult

            reponse_message_requete = MessageBox.Show(Message_requete, "Calculette Metal - Sub SerializeData",
                                                                    MessageBoxButtons.YesNo,
                                                                    MessageBoxIcon.Information,
                                                                    MessageBoxDefaultButton.Button1)

            If reponse_message_requete = DialogResult.No Then
                MessageBox.Show("Sauvegarde non réalisé", "Calculette Metal - Sub SerializeData",
                                                                    MessageBoxButtons.OK,
                                                                    MessageBoxIcon.Information,
                                                                    MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If
        Dim F_Objet As StreamWriter = Nothing
        Try
            ' File.CreateText creates or truncates the index file at Aff.FileName. Its first line
            ' is a title and the next three name the XML files in the order DeSerializeData reads
            ' them back: the Panne or Poutre file, then the steel file, then the job file.
            F_Objet = File.CreateText(Aff.FileName)


            ' A Fichier_serialise other than 1 or 2 leaves the index file empty, writes no XML
            ' file and still ends with the success message.
            Select Case Fichier_serialise
                Case 1
                    F_Objet.WriteLine("Panne - Fichiers de sauvegarde de l'affaire")
                    ' Each name is a fixed prefix plus the current time passed through
                    ' Mise_en_Forme_date, with Date.Now turned into text implicitly, so saves made
                    ' at different times get different file names.
                    Nom_Fichier_Panne = "Fichier_Panne_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Panne)
                    Nom_Fichier_Acier = "Fichier_Acier_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Acier)
                    Nom_Fichier_Affaire = "Fichier_Affaire_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Affaire)
                Case 2
                    F_Objet.WriteLine("Poutre - Fichiers de sauvegarde de l'affaire")
                    Nom_Fichier_Poutre = "Fichier_Poutre_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Poutre)
                    Nom_Fichier_Acier = "Fichier_Acier_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Acier)
                    Nom_Fichier_Affaire = "Fichier_Affaire_" + Mise_en_Forme_date(Date.Now)
                    F_Objet.WriteLine(Nom_Fichier_Affaire)
            End Select
            F_Objet.Flush()

        Catch ex As Exception

            MessageBox.Show("Le fichier de sauvegarde ne peut être crée." + Environment.NewLine +
                            "SVP, verifiez le nom du fichier, le chemin du répertoire et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                            "Erreur: " + Environment.NewLine +
                            ex.Message + Environment.NewLine + ex.StackTrace,
                        "Sauvegarde des données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Exit Sub inside the Try still runs the Finally, so the writer is closed; no XML file
            ' is written after a failed index write.
            Exit Sub


        Finally
            If Not F_Objet Is Nothing Then
                F_Objet.Close()
            End If
        End Try

        ' The flag is raised only once the index exists; each failing XML write clears it through
        ' SerializeSysKeys while the remaining files are still attempted.
        Serialisation_OK = True
        ' Both branches write into the index file's own folder, since the Else branch runs only
        ' when Racine equals Aff.msgData.
        If Racine <> Aff.msgData Then

            Select Case Fichier_serialise
                Case 1 'Panne"
                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Panne + ".xml", Pan)
                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Acier + ".xml", Steel)
                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Affaire + ".xml", Aff)

                Case 2 'Poutre
                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Poutre + ".xml", Ptre)

                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Acier + ".xml", Steel)
                    SerializeSysKeys(Racine + "\" + Nom_Fichier_Affaire + ".xml", Aff)

            End Select

        Else

            Select Case Fichier_serialise
                Case 1 'Panne"
                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Panne + ".xml", Pan)
                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Acier + ".xml", Steel)
                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Affaire + ".xml", Aff)

                Case 2 'Poutre
                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Poutre + ".xml", Ptre)

                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Acier + ".xml", Steel)
                    SerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Affaire + ".xml", Aff)

            End Select

        End If
        If Serialisation_OK Then
            MessageBox.Show("Sauvegarde réalisée avec succés", "Calculette Metal - Sub SerializeData",
                                                                    MessageBoxButtons.OK,
                                                                    MessageBoxIcon.Information,
                                                                    MessageBoxDefaultButton.Button1)
        End If
    End Sub

    'sérialisation dans fichier XML

    Private Sub SerializeSysKeys(ByVal Path As String, ByVal Objet As Object)
        ' Turns any exception from SaveXmlData into a message and a cleared Serialisation_OK, so
        ' one failed file does not stop the others.
        Try
            SaveXmlData(Path, Objet)
        Catch ex As Exception

            Serialisation_OK = False
            MessageBox.Show("Problème de sérialisation!" + Environment.NewLine + "Erreur: " + ex.Message,
                        "Sauvegarde des données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub SaveXmlData(ByVal Path As String, ByVal Objet As Object)
        Dim myFileInfo As FileInfo
        ' The serializer is built for the runtime type of Objet, so the XML follows the actual
        ' class of the object passed in; a Nothing object throws here.
        Dim typeOfObject As Type = Objet.GetType()
        Dim mySerializer As XmlSerializer = New XmlSerializer(typeOfObject)

        myFileInfo = New FileInfo(Path)
        ' Missing folders are created first, so a save into a new data folder works;
        ' FileMode.Create then replaces any file of the same name.
        If myFileInfo.Directory.Exists = False Then
            Directory.CreateDirectory(myFileInfo.DirectoryName)
        End If

        Using myFileStream As FileStream =
                   New FileStream(Path,
                                  FileMode.Create,
                                  FileAccess.Write)
            Call mySerializer.Serialize(myFileStream, Objet)
            myFileStream.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Module de lecture des fichiers XML de sauvegarde
    ''' </summary>
    Sub DeSerializeData(ByVal PathFileData As String, ByVal Racine As String, ByRef Verif As Boolean, ByVal Fichier_serialise As Integer)


        ' Only Champs(1) is used: each name line is read with Limite 1, which also refuses a line
        ' holding more than one word.
        Dim Champs(1) As String
        Dim Ligne As String
        Dim F_Objet As StreamReader = Nothing
        Dim Nom_Fichier_Panne As String = String.Empty
        Dim Nom_Fichier_Poutre As String = String.Empty
        Dim Nom_Fichier_Acier As String = String.Empty
        Dim Nom_Fichier_Affaire As String = String.Empty

        ' Verif is only ever cleared in this routine, so the caller must pass True for a
        ' successful read to report True.
        Try


            ' PathFileData is the index file written by SerializeData; its lines must keep that
            ' order, title first.
            F_Objet = File.OpenText(PathFileData)

            ' The title line is read and ignored; which kind of file this is comes only from
            ' Fichier_serialise.
            Ligne = F_Objet.ReadLine() 'Entete'

            Select Case Fichier_serialise
                Case 1
                    Ligne = F_Objet.ReadLine()
                    ' Lecture_Gen only validates the line; the name is taken from Ligne.Trim()
                    ' instead of Champs(1) because Lecture_Gen lowercases its tokens, so the name
                    ' keeps its original case.
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        ' Exit Sub inside the Try runs the Finally, so the reader is closed; Verif
                        ' stays False for the caller and no XML file is read.
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Panne = Ligne.Trim()

                    Ligne = F_Objet.ReadLine()
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Acier = Ligne.Trim()

                    Ligne = F_Objet.ReadLine()
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Affaire = Ligne.Trim()

                Case 2

                    Ligne = F_Objet.ReadLine()
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Poutre = Ligne.Trim()

                    Ligne = F_Objet.ReadLine()
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Acier = Ligne.Trim()

                    Ligne = F_Objet.ReadLine()
                    Call Lecture_Gen(Ligne, Champs, Verif, 1)
                    If Verif = False Then
                        MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                               "EC3 - Module General - Sub DeSerializeData() : Fichier " + Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    Nom_Fichier_Affaire = Ligne.Trim()

            End Select

        Catch ex As Exception
            MessageBox.Show("Le fichier de sauvegarde ne peut être lu." + Environment.NewLine +
                            "SVP, verifiez que le nom du fichier est correct, et que vouz avez la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                            "Erreur: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace,
                        "Lecture des données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Any read error, a missing index file included, ends here with Verif False and
            ' nothing loaded.
            Verif = False
            Exit Sub

        Finally
            If Not F_Objet Is Nothing Then
                F_Objet.Close()
            End If
        End Try

        ' XML files come from the caller's Racine when it differs from Aff.msgData and from
        ' Aff.msgData otherwise, which is the same folder. Aff is loaded last and each path is
        ' built before its call, so all three paths use the settings in place before the load.
        Select Case Fichier_serialise
            Case 1
                If Racine <> Aff.msgData Then
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Panne + ".xml", Pan, Fichier_serialise, 1)
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Acier + ".xml", Steel, Fichier_serialise, 2)
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Affaire + ".xml", Aff, Fichier_serialise, 3)
                Else
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Panne + ".xml", Pan, Fichier_serialise, 1)
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Acier + ".xml", Steel, Fichier_serialise, 2)
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Affaire + ".xml", Aff, Fichier_serialise, 3)
                End If
            Case 2
                If Racine <> Aff.msgData Then
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Poutre + ".xml", Ptre, Fichier_serialise, 1)
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Acier + ".xml", Steel, Fichier_serialise, 2)
                    DeSerializeSysKeys(Racine + "\" + Nom_Fichier_Affaire + ".xml", Aff, Fichier_serialise, 3)
                Else
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Poutre + ".xml", Ptre, Fichier_serialise, 1)
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Acier + ".xml", Steel, Fichier_serialise, 2)
                    DeSerializeSysKeys(Aff.msgData + "\" + Nom_Fichier_Affaire + ".xml", Aff, Fichier_serialise, 3)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Loads one XML file and installs the result in the shared field chosen by Fichier_serialise
    ''' and i: i = 1 is Pan or Ptre, 2 is Steel, 3 is Aff. A failure only shows a message; the field
    ''' keeps its previous object and the Verif of DeSerializeData is not cleared.
    ''' </summary>
    Private Sub DeSerializeSysKeys(ByVal Path As String, ByVal Objet As Object, ByVal Fichier_serialise As Integer, ByVal i As Integer)
        Try
            ' Objet is ByVal here but ByRef in LoadXmlData, so this local now refers to the newly
            ' read object, which the assignments below store in the shared fields through implicit
            ' conversion from Object.
            LoadXmlData(Path, Objet)
            Select Case Fichier_serialise
                Case 1 'Panne
                    Select Case i
                        Case 1
                            Pan = Objet
                        Case 2
                            Steel = Objet
                        Case 3
                            Aff = Objet
                    End Select

                Case 2 'Poutre
                    Select Case i
                        Case 1
                            Ptre = Objet
                        Case 2
                            Steel = Objet
                        Case 3
                            Aff = Objet
                    End Select


            End Select
        Catch ex As Exception
            MessageBox.Show("Problème de Désérialisation!" + Environment.NewLine + "Erreur: " + ex.Message,
                         "Lecture des données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' The object passed in is used only for its runtime type, which picks the serializer; Objet is
    ''' then replaced by the deserialized instance.
    ''' </summary>
    Private Sub LoadXmlData(ByVal Path As String, ByRef Objet As Object)
        Dim myFileInfo As FileInfo
        Dim typeOfObject As Type = Objet.GetType()
        Dim mySerializer As XmlSerializer = New XmlSerializer(typeOfObject)

        myFileInfo = New FileInfo(Path)
        ' The folder is created if missing, but FileMode.Open still throws when the file itself is
        ' absent; DeSerializeSysKeys catches that.
        If myFileInfo.Directory.Exists = False Then
            Directory.CreateDirectory(myFileInfo.DirectoryName)
        End If

        Using myFileStream As FileStream =
                   New FileStream(Path,
                                  FileMode.Open,
                                  FileAccess.Read)
            Objet = CType(mySerializer.Deserialize(myFileStream), Object)
            myFileStream.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Splits one text line into tokens and copies them into Champs starting at index 1. Champs(0) is
    ''' never written, so Champs must have Limite + 1 slots. Verif is only ever set to False here, so
    ''' callers must set it to True before the first call. Slots of Champs not reached by this line
    ''' keep whatever an earlier call left in them.
    ''' </summary>
    Sub Lecture_Gen(ByVal Ligne As String, ByRef Champs() As String, ByRef Verif As Boolean, Optional Limite As Integer = 10, Optional NbreDouble As Boolean = False)
        Dim i, n, k As Integer
        Dim keepdoubleortrash As Double
        Dim input() As String
        Dim dumpstring(0) As String
        ' Tokens come back lowercased, so callers that need the original case take it from the
        ' line itself, as DeSerializeData does.
        Ligne = Ligne.ToLower()
        ' Leading and trailing spaces, commas, semicolons, underscores and colons are cut before
        ' tabs become spaces; for example "  1,1;" becomes "1,1", which Champs receives as "1.1".
        Ligne = Ligne.Trim(New Char() {Chr(32), Chr(44), Chr(59), Chr(95), Chr(58)})

        Ligne = Ligne.Replace(vbTab, " ")
        Ligne = Ligne.Trim(Chr(32))
        input = Ligne.Split(New Char() {Chr(32)})
        n = 0
        ' Runs of spaces produce empty tokens, and those are dropped here. A blank line leaves
        ' dumpstring with its one empty slot, so Champs is left untouched below. With NbreDouble,
        ' however, the Replace call on that empty slot throws.
        For i = 1 To input.Length
            If input(i - 1) = "" Then Continue For
            n = n + 1
            ReDim Preserve dumpstring(n - 1)
            dumpstring(n - 1) = input(i - 1)
        Next i

        ' input is rebuilt from the compacted tokens, so the steps below see no empty entry except
        ' the lone one left by a blank line.
        ReDim input(dumpstring.Length - 1)
        For i = 0 To dumpstring.Length - 1
            input(i) = dumpstring(i)
        Next i

        ' With NbreDouble, every token that does not parse as a Double is removed by shifting the
        ' rest left. k counts the removals, so the loop stops before the stale tail. Example: "E
        ' 210000 G 81000" gives e, 210000, g, 81000, then 210000, 81000, so Champs(1) = 210000 and
        ' Champs(2) = 81000.
        If NbreDouble Then
            k = 0
            For i = 1 To input.Length
                If i > input.Length - k Then Exit For
                ' Commas become dots before the numeric test, so "2,1" is tested as "2.1".
                input(i - 1) = input(i - 1).Replace(",", ".")
                'On garde les doubles et les prend en compte dans le total (suppose que la taille du tableau total (Champs) est rempli au max)
                'on efface les chaines caractêres agglutinées de la variable dumpstring
                If Not Double.TryParse(input(i - 1), keepdoubleortrash) Then
                    For k1 As Integer = i - 1 To input.Length - 2
                        input(k1) = input(k1 + 1)
                    Next
                    ' Stepping i back makes the For loop revisit the same slot, which now holds
                    ' the token shifted in from the right.
                    i = i - 1
                    k = k + 1
                End If
            Next
            Array.Resize(input, input.Length - k)
        End If

        ' The limit is checked after the non-numeric tokens have been dropped. Over the limit,
        ' Champs is not changed at all.
        If input.Length > Limite Then
            MessageBox.Show(
            "Erreur lors de la lecture du fichier texte sur la ligne " + Ligne.ToString() + " : " + Environment.NewLine +
            "Le nombre de chaines de caractères excède la limite indiquée (=" + Limite.ToString() + ").",
            "Sous-Module de lecture fichier texte LectureGen()", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Verif = False
        Else
            n = 0
            For i = 1 To input.Length
                n = n + 1
                If input(i - 1) = "" Then
                    n = n - 1
                    Continue For
                End If

                ' Lecture_fichier_Ini's Champs(3) has four slots, enough for its largest Limite of
                ' 3, and DeSerializeData's Champs(1) fits its Limite of 1.
                If n > Champs.Length - 1 Then Exit For
                Champs(n) = input(i - 1)
                Champs(n) = Champs(n).Replace(",", ".")
            Next i

            input = Nothing
            dumpstring = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Makes text usable inside a file name by turning slashes, spaces and colons into underscores;
    ''' SerializeData passes Date.Now, which Visual Basic turns into text with the current culture.
    ''' For example "a/b c:d" becomes "a_b_c_d".
    ''' </summary>
    Function Mise_en_Forme_date(ByVal Ligne As String) As String
        Ligne = Ligne.Replace("/", "_")
        Ligne = Ligne.Replace(" ", "_")
        Ligne = Ligne.Replace(":", "_")
        Return Ligne
    End Function

    ''' <summary>
    ''' Reads the configuration file written by Ecriture_fichier_Cfg_ini, one group per line in the
    ''' same fixed order, skipping its heading lines without checking them. It stops at the first
    ''' refused line, leaving the values already read in Aff and Steel and the rest unchanged; Verif
    ''' must be True on entry because Lecture_Gen only clears it.
    ''' </summary>
    Sub Lecture_fichier_Ini(ByVal filename As String, ByRef Verif As Boolean)

        Dim F_Objet As StreamReader = Nothing
        Dim Champs(3) As String
        Dim Ligne As String
        Try
            F_Objet = File.OpenText(filename)

            Ligne = F_Objet.ReadLine() 'Titre'
            Ligne = F_Objet.ReadLine() 'Entete'

            'Onglet General

            ' Redacteur
            Ligne = F_Objet.ReadLine()
            ' Limite 1 makes the author and the site single words, and Lecture_Gen stores them
            ' lowercased.
            Call Lecture_Gen(Ligne, Champs, Verif, 1)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                       "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Sub here still runs the Finally, which closes the file.
                Exit Sub
            End If
            Aff.Redacteur = Champs(1)

            ' Nom_chantier
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 1)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
                       "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.Chantier = Champs(1)

            ' Caracteristiques acier
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The token strings reach Steel and Aff through Visual Basic's implicit conversion to
            ' the type of each property.
            Steel.Ey = Champs(1)
            Steel.G = Champs(2)

            'Disques Msbox
            'Resultat
            Ligne = F_Objet.ReadLine()
            ' The two folder lines are taken raw, not through Lecture_Gen, so paths keep their
            ' case and spaces; msgResult is the folder Ouvrir_Note opens from, msgData the one
            ' SerializeData and DeSerializeData compare with.
            Aff.msgResult = Ligne
            'Data
            Ligne = F_Objet.ReadLine()
            Aff.msgData = Ligne
            ' Disques par defaut
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.i_result = Champs(1)
            Aff.i_data = Champs(2)

            'Coefficents de sécurités du matériau
            Ligne = F_Objet.ReadLine()
            ' The three material factors must share one line; with Limite 3, a fourth number makes
            ' Lecture_Gen refuse the line.
            Call Lecture_Gen(Ligne, Champs, Verif, 3, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Steel.ɣm0 = Champs(1)
            Steel.ɣm1 = Champs(2)
            Steel.ɣm2 = Champs(3)

            'Coefficents de sécurité G et Q
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.ɣG = Champs(1)
            Aff.ɣQ = Champs(2)

            'Onglet coefficients de sécurité
            Ligne = F_Objet.ReadLine() ' Titre
            ' Sécurités des chariots
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.ɣmf = Champs(1)
            Aff.ɣFf = Champs(2)

            ' Sécurités des Poutres de roulement
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.ɣGpr = Champs(1)
            Aff.ɣQpr = Champs(2)

            ' Combinaison charge roulante verticale
            Ligne = F_Objet.ReadLine()
            Call Lecture_Gen(Ligne, Champs, Verif, 1, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + Ligne,
               "EC3 - Formulaire Configuration : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Aff.ψ1Qpr = Champs(1)

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier: " + Environment.NewLine +
                            "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace,
                      "General: Module lecture fichier ini", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' A file shorter than expected gives Nothing from ReadLine, and the next Lecture_Gen
            ' call throws on it, which also lands here.
            Verif = False

            Exit Sub
        Finally
            If Not F_Objet Is Nothing Then
                F_Objet.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes the configuration in exactly the line order Lecture_fichier_Ini expects, replacing
    ''' any existing file; numbers of one group are joined with spaces so that Lecture_Gen splits
    ''' them back into Champs(1), Champs(2) and Champs(3).
    ''' </summary>
    Sub Ecriture_fichier_Cfg_ini(ByVal filename As String, ByRef Verif As Boolean)
        Dim F_Cfg_ini As StreamWriter = Nothing

        Try
            F_Cfg_ini = File.CreateText(filename)

            ' The title and the section headings written here are skipped by the reader without
            ' being checked, but they must stay, since the reader counts lines.
            F_Cfg_ini.WriteLine("Fichier des valeurs par défauts Calculette Metal")
            'Onglet général
            F_Cfg_ini.WriteLine("Onglet Général")
            'Redacteur
            F_Cfg_ini.WriteLine(Aff.Redacteur)

            'Chantier
            F_Cfg_ini.WriteLine(Aff.Chantier)

            ' Caracteristiques matériau : E ; G
            F_Cfg_ini.WriteLine(Steel.Ey & " " & Steel.G)

            With Aff
                'Disque par defaut
                'MsgResult
                F_Cfg_ini.WriteLine(.msgResult)
                'MsgData
                F_Cfg_ini.WriteLine(.msgData)
                'Inumero
                F_Cfg_ini.WriteLine(.i_result & " " & .i_data)


                'Coefficents de sécurité du matériau γm0 γm1 γm2
                F_Cfg_ini.WriteLine(Steel.ɣm0 & " " & Steel.ɣm1 & " " & Steel.ɣm2)

                'Coefficents de sécurité G et Q
                F_Cfg_ini.WriteLine(.ɣG & " " & .ɣQ)

                'Onglet module poutre de roulement
                F_Cfg_ini.WriteLine("Onglet module poutre de roulement")

                'coéfficients de sécurité : chariots et poutres de roulement
                F_Cfg_ini.WriteLine(.ɣmf & " " & .ɣFf)
                F_Cfg_ini.WriteLine(.ɣGpr & " " & .ɣQpr)

                'coéfficients ψ1
                'pour la combinaison horizontale de la charge roulante verticale
                F_Cfg_ini.WriteLine(.ψ1Qpr)
            End With

            F_Cfg_ini.Flush()

        Catch ex As Exception
            Dim message As String = String.Empty
            message = "Le fichier de configuration n'a pas pu être écrit" + Environment.NewLine +
            "Vérifiez le nom du fichier, le chemin d'accès et la permission d'écriture dans le répertoire choisi." +
            Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace

            MessageBox.Show(message,
            "Module écriture fichier génération poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        Finally
            ' The Finally closes the writer even after Exit Sub in the Catch, which releases the
            ' file.
            If Not F_Cfg_ini Is Nothing Then
                F_Cfg_ini.Close()
            End If
        End Try
    End Sub

End Module
