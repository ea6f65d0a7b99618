' Models a named element with a support count, a span, a critical moment with its selection code,
' a restraint code with a count of point restraints, and a deflection check type. It also owns its
' own ClsProfile and ClsCharge. Every setter follows the same order as in ClsPanne: numeric parse
' check, then range or allowed-value test, then store, throwing ArgumentException on rejection.
' Unlike ClsPanne, no member carries XmlIgnore, so Mcr is written out with everything else.
Imports System.Globalization

<Serializable()>
Public Class ClsPoutre
    'Propriétés----------------------------------------------------------
    Private _appui As Integer = 2 ' ->  Appui
    Public Property Appui As Integer
        Get
            Return _appui
        End Get

        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Nombre d'appuis n'est pas numérique.")
            ' Only 2, 3 or 4 supports are accepted, and the default is 2.
            If value <> 2 And value <> 3 And value <> 4 Then Throw New ArgumentException("La valeur Nombre d'appuis ne correspond pas à la valeur attendue.")
            _appui = value

        End Set
    End Property

    ''' <summary>
    ''' There is no initializer, so a new object holds L = 0 until it is assigned. That is below the
    ''' 0.1 minimum the setter enforces.
    ''' </summary>
    Private _L As Double ' -> Portée
    Public Property L As Double
        Get
            Return _L
        End Get

        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Portée n'est pas numérique.")
            If value < 0.1 Then Throw New ArgumentException("La valeur Portée doit être supérieure à 10 cm.")
            ' Inclusive range of 0.1 to 100. For example, 100 is stored and 100.01 throws.
            If value > 100 Then Throw New ArgumentException("La valeur Portée doit être inférieure à 100 m.")
            _L = value

        End Set
    End Property

    Private _nom As String = String.Empty '  -> Nom
    Public Property Nom As String
        Get
            Return _nom
        End Get

        Set(value As String)
            ' Same name rules as ClsPanne.Nom: "7" is rejected as fully numeric, and "" or Nothing
            ' is rejected by the empty-string check.
            If IsNumeric(value) = True Then Throw New ArgumentException("Le nom de la poutre ne peut être entièrement numérique.")
            If value = String.Empty Then Throw New ArgumentException("Le nom de la poutre ne peut être une chaine vide.")
            _nom = value

        End Set
    End Property

    Private _Mcr_Choix As Integer = 1 '-> Mcr_Choix
    Public Property Mcr_Choix As Integer
        Get
            Return _Mcr_Choix
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("Le choix du moment critique de déversement n'est pas numérique.")
            ' Only 1 (computed) or 2 (given by the user) are accepted.
            If value <> 1 And value <> 2 Then Throw New ArgumentException("Le choix du moment critique de déversement ne répond pas aux valeurs attendues.")
            _Mcr_Choix = value
        End Set
    End Property
    ''' <summary>
    ''' The New initializers give each ClsPoutre its own ClsProfile and ClsCharge instances.
    ''' </summary>
    Public Property Prof As New ClsProfile  ' -> Prof
    Public Property Chge As New ClsCharge   ' -> Chge

    ''' <summary>
    ''' Starts at 0 until assigned. The setter accepts 0 and any positive value, and rejects
    ''' anything below zero.
    ''' </summary>
    Private _Mcr As Double
    Public Property Mcr As Double
        Get
            Return _Mcr
        End Get
        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du moment critique de déversement n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur du moment critique de déversement doit être positive.")
            _Mcr = value
        End Set
    End Property

    Private _Devers As Integer = 1
    Public Property devers As Integer
        Get
            Return _Devers
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du type de maintien vis à vis du déversement n'est pas numérique." & Environment.NewLine & "Rappel : 0 = pas de maintien / 1= aile maintenue, pas de déversement possible/ 2 = aile maintenue par points ponctuels ")
            ' OrElse short-circuits, so a value below 0 throws without testing the upper bound.
            ' Codes 0, 1 and 2 are stored, while 3 throws.
            If value < 0 OrElse value > 2 Then Throw New ArgumentException("La valeur du type de maintien vis à vis du déversement doit être égal à 0, 1 ou 2." & Environment.NewLine & "Rappel : 0 = pas de maintien / 1= aile maintenue, pas de déversement possible/ 2 = aile maintenue par points ponctuels ")
            _Devers = value
        End Set
    End Property

    Private _Devers_Nb As Integer = 0
    Public Property devers_Nb As Integer
        Get
            Return _Devers_Nb
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du nombre de points ponctuels de maintien de l'aile haute vis à vis du déversement n'est pas numérique.")
            ' Any non-negative count is stored, for example 0 (the default) or 5. A value of -1
            ' throws.
            If value < 0 Then Throw New ArgumentException("La valeur du nombre de points ponctuels de maintien de l'aile haute vis à vis du déversement doit être positif.")
            _Devers_Nb = value
        End Set
    End Property

    Private _Fl As Integer = 0
    Public Property Fl As Integer
        Get
            Return _Fl
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du Type de vérification de la flèche n'est pas numérique.")
            ' Accepts codes 0 to 4 inclusive, and the default is 0. A value of 5 or -1 throws with
            ' the reminder text listing what each code means.
            If value < 0 OrElse value > 4 Then Throw New ArgumentException("La valeur du Type de vérification de la flèche doit être compris entre 0 et 4." & Environment.NewLine & "Rappel : 0 = sans objet / 1= plancher général / 2 = plancher avec élément fragile / 3 = plancher sous poteau / 4 = cas ou Wmax peut nuire à l'aspect du bâtiment")
            _Fl = value
        End Set
    End Property
    'Fonctions----------------------------------------------------------
    Private Function IsNumeric(ByVal Expression As Object) As Boolean
        Dim Number As Double
        ' Converts the value to text and parses it with NumberStyles.Any under the invariant
        ' culture, returning only whether the parse succeeded.
        IsNumeric = Double.TryParse(Convert.ToString(Expression),
        NumberStyles.Any,
        NumberFormatInfo.InvariantInfo,
        Number)
    End Function

End Class
