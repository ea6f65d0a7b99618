' Describes one named element: its span, spacing, slope, support count and several coded options,
' plus its own ClsProfile and ClsCharge objects. Every setter first runs a numeric or Boolean
' parse check, then a range or allowed-value test, and only then writes its backing field. A
' rejected assignment throws ArgumentException and keeps the old value. Verif_devers, S_Tole and
' Mcr carry XmlIgnore, so XML serialization writes out only the other properties.
Imports System.Globalization
<Serializable()>
Public Class ClsPanne
    'Propriétés----------------------------------------------------------
    Private _lierne As Integer = 0 ' -> lierne
    Public Property lierne As Integer
        Get
            Return _lierne
        End Get

        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Lierne n'est pas numérique.")
            ' Exactly -1, 0, 1 and 2 are accepted. For example, 3 or -2 throws. The conditions are
            ' joined with And, so all four comparisons are evaluated each time.
            If value <> -1 And value <> 0 And value <> 1 And value <> 2 Then Throw New ArgumentException("La valeur Lierne ne correspond pas à la valeur attendue.")
            _lierne = value

        End Set
    End Property

    Private _Lierne_Devers As Boolean = False ' -> lierne_devers
    Public Property lierne_devers As Boolean
        Get
            Return _Lierne_Devers
        End Get
        Set(value As Boolean)
            If IsBoolean(value) = False Then Throw New ArgumentException("La valeur lierne_devers n'est pas une valeur booléenne.")
            _Lierne_Devers = value

        End Set
    End Property

    Private _appui As Integer = 2 ' ->  Appui
    Public Property Appui As Integer
        Get
            Return _appui
        End Get

        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Nombre d'appuis n'est pas numérique.")
            ' Only 2, 3 or 4 supports are accepted. The default of 2 is one of them.
            If value <> 2 And value <> 3 And value <> 4 Then Throw New ArgumentException("La valeur Nombre d'appuis ne correspond pas à la valeur attendue.")
            _appui = value

        End Set
    End Property

    Private _L As Double = 5 ' -> Portée
    Public Property L As Double
        Get
            Return _L
        End Get

        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Portée n'est pas numérique.")
            ' Both bounds are inclusive and, going by the messages, in metres. 0.1 and 10 are
            ' stored, while 0.09 or 10.5 throw. This upper limit is 10, whereas ClsPoutre.L allows
            ' up to 100.
            If value < 0.1 Then Throw New ArgumentException("La valeur Portée doit être supérieure à 10 cm.")
            If value > 10 Then Throw New ArgumentException("La valeur Portée doit être inférieure à 10 m.")
            _L = value

        End Set
    End Property

    Private _Axe As Double = 1.3 ' -> Axe
    Public Property Axe As Double
        Get
            Return _Axe
        End Get

        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur d'entre-axe n'est pas numérique.")
            ' Inclusive range of 0.1 to 3. The default of 1.3 lies inside it, while 3.2 throws.
            If value < 0.1 Then Throw New ArgumentException("La valeur d'entr-axe doit être supérieure à 10cm.")
            If value > 3 Then Throw New ArgumentException("La valeur d'entr-axe doit être inférieure à 3 m.")
            _Axe = value

        End Set
    End Property

    Private _Nom As String = String.Empty '  -> Nom
    Public Property Nom As String
        Get
            Return _Nom
        End Get

        Set(value As String)
            ' IsNumeric is applied to the text itself, so a name such as "12" or "3.5" is
            ' rejected, while "P12" is kept. An empty string fails the parse and is caught by the
            ' next check. Nothing is caught there too, because VB compares Nothing as equal to
            ' String.Empty.
            If IsNumeric(value) = True Then Throw New ArgumentException("Le nom de la panne ne peut être entièrement numérique.")
            If value = String.Empty Then Throw New ArgumentException("Le nom de la panne ne peut être une chaine vide.")
            _Nom = value

        End Set
    End Property

    Private _pente As Double = 0.1 ' -> Pente
    Public Property Pente As Double
        Get
            Return _pente
        End Get

        Set(value As Double)
            ' The default of 0.1 corresponds to about 5.7°, and the π/4 upper bound is about
            ' 0.785.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la pente n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La Pente doit être positive ou nulle.")
            ' Compared against Math.PI / 4, so the slope is held in radians. 0 (flat) is accepted.
            If value > Math.PI / 4 Then Throw New ArgumentException("La Pente ne peut pas être supérieure à 45°.")
            _pente = value

        End Set
    End Property

    Private _Couv_Devers As Boolean = True
    Public Property Couv_devers As Boolean
        Get
            Return _Couv_Devers
        End Get

        Set(value As Boolean)
            If IsBoolean(value) = False Then Throw New ArgumentException("La variable Blocage du deversement de l'aile supérieure par le bac de couverture n'est pas une valeur booléenne.")
            _Couv_Devers = value

        End Set
    End Property


    Private _Verif_Devers As Boolean = True
    ''' <summary>
    ''' Because of XmlIgnore, this flag is left out of XML output. After an XML round trip it comes
    ''' back as its initializer value, True.
    ''' </summary>
    <Xml.Serialization.XmlIgnore>
    Public Property Verif_devers As Boolean
        Get
            Return _Verif_Devers
        End Get

        Set(value As Boolean)
            If IsBoolean(value) = False Then Throw New ArgumentException("La variable Blocage du deversement de l'aile supérieure après calcul de la rigidité de la tôle de couverture n'est pas une valeur booléenne.")
            _Verif_Devers = value

        End Set
    End Property


    Private _Entretien As Integer = 2 '  -> Entretien
    Public Property Entretien As Integer
        Get
            Return _Entretien
        End Get

        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur Type de toiture n'est pas numérique.")
            ' Only 0, 1 or 2 are accepted, and the default is 2.
            If value <> 1 And value <> 2 And value <> 0 Then Throw New ArgumentException("La valeur Type de toiture ne correspond pas à la valeur attendue.")
            _Entretien = value

        End Set
    End Property

    Private _S_tole As Double = 0 ' -> S_Tole
    ''' <summary>
    ''' Left out of XML output, so after XML loading this value is back at its initial 0. The setter
    ''' accepts 0 and any positive value.
    ''' </summary>
    <Xml.Serialization.XmlIgnore>
    Public Property S_Tole As Double
        Get
            Return _S_tole
        End Get

        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de cisaillement de la tôle de couverture n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur de cisaillement de la tôle de couverture doit être positive..")

            _S_tole = value

        End Set
    End Property

    Private _Mcr As Double = 0 ' ->  Mcr
    Private _Mcr_Choix As Integer = 1 '-> Mcr_Choix
    Public Property Mcr_Choix As Integer
        Get
            Return _Mcr_Choix
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("Le choix du moment critique de déversement n'est pas numérique.")
            ' Only 1 or 2 are accepted, and the default is 1.
            If value <> 1 And value <> 2 Then Throw New ArgumentException("Le choix du moment critique de déversement ne répond pas aux valeurs attendues.")
            _Mcr_Choix = value
        End Set
    End Property

    ''' <summary>
    ''' Excluded from XML, so a loaded object starts with Mcr at its initial 0 from _Mcr.
    ''' </summary>
    <Xml.Serialization.XmlIgnore>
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
    Private _Couv_Iso As Double = 1.14 ' -> Couv_Iso
    Public Property Couv_Iso As Double
        Get
            Return _Couv_Iso
        End Get

        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du coefficient de prise en compte de continuité de couverture n'est pas numérique.")
            ' Uses exact Double equality. A typed 1.14 matches the literal, but a computed value
            ' such as 1.1400000001 is rejected.
            If value <> 1 And value <> 1.14 And value <> 1.25 Then Throw New ArgumentException("La valeur du coefficient de prise en compte de continuité de couverture ne correspond pas aux valeurs attendues.")
            _Couv_Iso = value

        End Set
    End Property

    ''' <summary>
    ''' These auto-properties have New initializers, so each ClsPanne creates its own ClsProfile and
    ''' ClsCharge rather than sharing one with another instance.
    ''' </summary>
    Public Property Prof As New ClsProfile  ' -> Prof
    Public Property Chge As New ClsCharge   ' -> Chge
    'Fonctions----------------------------------------------------------
    Private Function IsNumeric(ByVal Expression As Object) As Boolean
        Dim Number As Double
        IsNumeric = Double.TryParse(Convert.ToString(Expression),
        NumberStyles.Any,
        NumberFormatInfo.InvariantInfo,
        Number)
    End Function
    Private Function IsBoolean(ByVal Expression As Object) As Boolean
        Dim Boolean0 As Boolean
        ' Converts the argument to text and succeeds only if Boolean.TryParse reads it as True or
        ' False (case-insensitive). The parsed value itself is discarded.
        IsBoolean = Boolean.TryParse(Convert.ToString(Expression), Boolean0)
    End Function

End Class
