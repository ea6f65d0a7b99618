' Holds the settings of one project, the "Affaire": the data and report folder paths with their
' selector numbers, an editor number, author and site labels, the help window size and the partial
' coefficients. Every setter checks its value and throws ArgumentException when the value is
' refused. The exception is the two folder setters: for a folder that does not exist, they store a
' default path under the current directory, reset their selector to 1 and show a modal message.
' Because of that reset, a selector set before its folder property can be overwritten. The class
' is Serializable and marks two members XmlIgnore, so XML saving goes through these public
' properties and their checks.
Imports System.Xml.Serialization

<Serializable()>
Public Class ClsAffaire

#Region "Membres Inputs"

    ''' <summary>
    ''' Starts empty, although the setter refuses an empty string or Nothing.
    ''' </summary>
    Private _FileName As String = String.Empty

    ''' <summary>
    ''' Both default paths use the working directory at the moment the object is built, not the
    ''' executable's folder. The folder setters rebuild the same strings when they fall back.
    ''' </summary>
    Private _msgData As String = System.IO.Directory.GetCurrentDirectory.ToString & "\Data"
    Private _msgResult As String = System.IO.Directory.GetCurrentDirectory.ToString & "\Note_de_calcul"
    ''' <summary>
    ''' The setters accept the selector values 1 and 2, and the folder fallback sets them back to 1.
    ''' </summary>
    Private _i_result As Integer = 1
    Private _i_data As Integer = 1
    Private _Editeur As Integer = 1
    Private _Redacteur As String = "Bureau_Etudes"
    Private _Chantier As String = "A_définir"

    ''' <summary>
    ''' Half the screen size, stored through an implicit Double to Integer conversion, which rounds
    ''' half to even. For example, a height of 1080 gives 540, 1025 gives 512.5 and then 512, and
    ''' 1027 gives 513.5 and then 514.
    ''' </summary>
    Private _Aide_Hauteur As Integer = My.Computer.Screen.Bounds.Size.Height / 2
    Private _Aide_Largeur As Integer = My.Computer.Screen.Bounds.Size.Width / 2

#End Region


#Region "Liste des propriétés"

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            ' IsString refuses Nothing and "", and IsNumeric refuses anything parseable as a
            ' number. So "Projet1" is stored, while "123" or " 42 " throws.
            If Not (IsString(value)) Then Throw New ArgumentException("La valeur de l'identifiant du fichier de données de l'Affaire n'est pas une chaine de caractères.")
            If (IsNumeric(value)) Then Throw New ArgumentException("La valeur de l'identifiant du fichier de données de l'Affaire ne peut pas être une simple valeur numérique.")
            _FileName = value
        End Set
    End Property

    Public Property msgData() As String
        Get
            Return _msgData
        End Get
        Set(ByVal value As String)
            If Not (IsString(value)) Then Throw New ArgumentException("La valeur du répertoire de données n'est pas une chaine de caractères.")
            If (IsNumeric(value)) Then Throw New ArgumentException("La valeur du répertoire de données de l'Affaire ne peut pas être une simple valeur numérique.")
            If (value = String.Empty) Then Throw New ArgumentException("La valeur du répertoire de données de l'Affaire ne peut pas être une chaine vide.")
            ' When the folder is missing, this object falls back to the default folder.
            ' Exit Property then skips the last assignment, and the rejected value is never
            ' stored.
            If Not My.Computer.FileSystem.DirectoryExists(value) Then
                ' Setting 1 here keeps the selector matched with the default data folder stored on
                ' the next line.
                _i_data = 1
                ' The default path is stored directly, without running this setter again.
                _msgData = System.IO.Directory.GetCurrentDirectory.ToString & "\Data"
                ' The message is modal and names the fallback folder now held in _msgData, so the
                ' code waits here until the user clicks OK.
                MessageBox.Show("L'adresse du répertoire du fichier de données n'est pas accessible ou n'existe pas." &
                            Environment.NewLine &
                            "Provisoirement, le fichier de données sera sauvegardé dans le répertoire suivant :" & Environment.NewLine &
                                _msgData.ToString,
                                "Classe Affaire - Validation répertoire des données de calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Property
            End If
            ' The folder is checked only when it is assigned. If it is deleted later, the getter
            ' still returns the stored path.
            _msgData = value
        End Set
    End Property

    Public Property msgResult() As String
        Get
            Return _msgResult
        End Get
        Set(ByVal value As String)
            If Not (IsString(value)) Then Throw New ArgumentException("La valeur du répertoire de la note de calcul n'est pas une chaine de caractères.")
            If (IsNumeric(value)) Then Throw New ArgumentException("La valeur du répertoire de la note de calcul ne peut pas être une simple valeur numérique.")
            If (value = String.Empty) Then Throw New ArgumentException("La valeur du répertoire de la note de calcul ne peut pas être une chaine vide.")
            ' Same fallback as msgData: this object gets i_result = 1 and the default report
            ' folder. The value passed in is dropped.
            If Not My.Computer.FileSystem.DirectoryExists(value) Then
                _i_result = 1
                _msgResult = System.IO.Directory.GetCurrentDirectory.ToString & "\Note_de_calcul"
                ' Same modal message as msgData, naming the default report folder now held in
                ' _msgResult.
                MessageBox.Show("L'adresse du répertoire du fichier de la note de calcul n'est pas accessible ou n'existe pas." &
                                Environment.NewLine & "Provisoirement, le fichier de la note de calcul sera sauvegardé dans le répertoire suivant :" & Environment.NewLine &
                                _msgResult.ToString,
                                "Classe Affaire - Validation répertoire de la note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Property
            End If
            _msgResult = value
        End Set
    End Property

    Public Property i_result() As Integer
        Get
            Return _i_result
        End Get
        Set(ByVal value As Integer)
            ' An Integer always converts to a parseable string, so this check passes. The range
            ' test below is what limits the value: 0 or 3 throws.
            If Not (IsNumeric(value)) Then Throw New ArgumentException("Le n° du répertoire des notes de calcul n'est pas numérique.")
            If (value < 1) Or (value > 2) Then Throw New System.ArgumentException("Le n° du répertoire des notes de calcul doit être compris entre 1 et 2.")
            _i_result = value
        End Set
    End Property

    Public Property i_data() As Integer
        Get
            Return _i_data
        End Get
        Set(ByVal value As Integer)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("Le n° du répertoire du fichier de données n'est pas numérique.")
            ' Same rule as i_result: only 1 or 2 is stored, and msgData can reset this to 1.
            If (value < 1) Or (value > 2) Then Throw New System.ArgumentException("La n° du répertoire du fichier de données doit être compris entre 1 et 2.")
            _i_data = value
        End Set
    End Property

    Public Property Redacteur() As String
        Get
            Return _Redacteur
        End Get
        Set(ByVal value As String)
            If Not (IsString(value)) Then Throw New ArgumentException("La valeur de l'identifiant Redacteur n'est pas une chaine de caractères.")
            If (IsNumeric(value)) Then Throw New ArgumentException("La valeur de l'identifiant Redacteur ne peut pas être une simple valeur numérique.")
            _Redacteur = value
        End Set
    End Property

    Public Property Chantier() As String
        Get
            Return _Chantier
        End Get
        Set(ByVal value As String)
            If Not (IsString(value)) Then Throw New ArgumentException("La valeur de l'identifiant du chantier n'est pas une chaine de caractères.")
            If (IsNumeric(value)) Then Throw New ArgumentException("La valeur de l'identifiant du chantier ne peut pas être une simple valeur numérique.")
            _Chantier = value
        End Set
    End Property

    Public Property Editeur() As Integer
        Get
            Return _Editeur
        End Get
        Set(ByVal value As Integer)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("Le n° de l'éditeur n'est pas numérique.")
            ' Only 1, 2 or 3 is stored. Any other number throws before the field changes.
            If (value < 1) Or (value > 3) Then Throw New System.ArgumentException("La n° de l'éditeur doit être compris entre 1 et 3.")
            _Editeur = value
        End Set
    End Property

    Public Property Aide_Largeur() As Integer
        Get
            Return _Aide_Largeur
        End Get
        Set(ByVal value As Integer)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur de la largeur de l'écran d'aide n'est pas numérique.")
            ' There is a lower bound of 1 but no upper bound. The width is not compared with the
            ' screen size that set the default.
            If (value < 1) Then Throw New System.ArgumentException("La valeur de la largeur de l'écran d'aide doit être positive.")
            _Aide_Largeur = value
        End Set
    End Property

    Public Property Aide_Hauteur() As Integer
        Get
            Return _Aide_Hauteur
        End Get
        Set(ByVal value As Integer)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur de la hauteur de l'écran d'aide n'est pas numérique.")
            ' Same rule as the width: 0 or a negative height throws.
            If (value < 1) Then Throw New System.ArgumentException("La valeur de la hauteur de l'écran d'aide doit être positive.")
            _Aide_Hauteur = value
        End Set
    End Property

    ''' <summary>
    ''' Left out of XML saving, so it comes back as 0 after loading.
    ''' </summary>
    <XmlIgnore()>
    Public Property FichierAide() As Integer

    ''' <summary>
    ''' Each instance starts with its own empty list. It is left out of XML, so warnings are never
    ''' saved with the project.
    ''' </summary>
    <XmlIgnore()>
    Public Property msg_Avertiss() As List(Of String) = New List(Of String)

#Region "Coefficients partiels"

    ''' <summary>
    ''' Default coefficients. The setters below refuse only negative values, so 0 is accepted.
    ''' </summary>
    Private _ɣQ As Double = 1.5
    Private _ɣQpr As Double = 1.5
    Private _ɣGpr As Double = 1.35
    Private _ɣG As Double = 1.35
    Private _ɣmf As Double = 1.0
    Private _ɣFf As Double = 1.0
    Private _ψ1Qpr As Double = 0.9

#End Region

    Public Property ɣQ() As Double
        Get
            Return _ɣQ
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            ' The value is already a Double, so IsNumeric passes for ordinary numbers. This sign
            ' check is what refuses, for example, -0.1. The same pattern repeats for every
            ' coefficient.
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣQ = value
        End Set
    End Property

    Public Property ɣQpr() As Double
        Get
            Return _ɣQpr
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣQpr = value
        End Set
    End Property

    Public Property ɣGpr() As Double
        Get
            Return _ɣGpr
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣGpr = value
        End Set
    End Property

    Public Property ɣG() As Double
        Get
            Return _ɣG
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣG = value
        End Set
    End Property

    Public Property ɣmf() As Double
        Get
            Return _ɣmf
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣmf = value
        End Set
    End Property

    Public Property ɣFf() As Double
        Get
            Return _ɣFf
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ɣFf = value
        End Set
    End Property

    Public Property ψ1Qpr() As Double
        Get
            Return _ψ1Qpr
        End Get
        Set(ByVal value As Double)
            If Not (IsNumeric(value)) Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If (value < 0) Then Throw New System.ArgumentException("La valeur ne peut pas être négative.")
            _ψ1Qpr = value
        End Set
    End Property

#End Region

#Region "Fonctions et Méthodes privées"

    ''' <summary>
    ''' Works on the text form of any value, with NumberStyles.Any and invariant culture. For
    ''' example, "3.2" gives True, "abc" gives False, and Nothing becomes "" and gives False. Inside
    ''' this class it is used instead of the Visual Basic runtime IsNumeric.
    ''' </summary>
    Private Function IsNumeric(ByVal Expression As Object) As Boolean
        Dim Result As Boolean
        Dim Val As Double
        ' The parsed number in Val is discarded. Only the success flag is returned.
        Result = Double.TryParse(Convert.ToString(Expression), System.Globalization.NumberStyles.Any, System.Globalization.NumberFormatInfo.InvariantInfo, Val)
        Return Result
    End Function

    Private Function IsString(ByVal Expression As Object) As Boolean
        Dim Result As Boolean
        Dim Val As String
        ' Convert.ToString turns Nothing into an empty string. So Nothing and "" both give False
        ' below, while a lone space gives True.
        Val = Convert.ToString(Expression)
        If (Val = "") Then
            Result = False
        Else
            Result = True
        End If
        ' Any value whose text is not empty counts as a string, numbers included. The callers pair
        ' this with IsNumeric to refuse numeric text.
        Return Result
    End Function

#End Region

End Class
