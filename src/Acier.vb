' Holds five numeric settings as validated properties: two Integers that default to 210000 and
' 80770, and three Doubles that default to 1, 1 and 1.25. Each setter runs the same two checks in
' the same order. First it calls the private IsNumeric test, then it rejects negatives, and only
' after both pass does it write the backing field. A rejected value raises ArgumentException and
' leaves the previous value in place.
Imports System.Globalization
<Serializable()>
Public Class Acier
    Private _Ey As Integer = 210000
    Public Property Ey As Integer
        Get
            Return _Ey
        End Get
        Set(value As Integer)
            ' Zero passes both checks, so Ey can be set to 0. Only values below zero throw.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur ne peut pas être négative.")

            _Ey = value
        End Set
    End Property
    Private _G As Integer = 80770
    Public Property G As Integer
        Get
            Return _G
        End Get
        Set(value As Integer)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur ne peut pas être négative.")
            _G = value
        End Set

    End Property
    Private _ɣm0 As Double = 1
    Public Property ɣm0 As Double
        Get
            Return _ɣm0
        End Get
        Set(value As Double)
            ' Same rule as the Integer setters, applied to a Double. Fractional values such as 0.5
            ' are stored, while -0.01 throws.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur ne peut pas être négative.")
            _ɣm0 = value
        End Set
    End Property
    Private _ɣm1 As Double = 1
    Public Property ɣm1 As Double
        Get
            Return _ɣm1
        End Get
        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur ne peut pas être négative.")
            _ɣm1 = value
        End Set
    End Property
    Private _ɣm2 As Double = 1.25
    Public Property ɣm2 As Double
        Get
            Return _ɣm2
        End Get
        Set(value As Double)
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur ne peut pas être négative.")
            _ɣm2 = value
        End Set
    End Property
    'Fonctions----------------------------------------------------------
    Private Function IsNumeric(ByVal Expression As Object) As Boolean
        Dim Number As Double
        ' Turns the argument into text and parses it back with NumberStyles.Any and the invariant
        ' culture. Only the success flag is returned; the parsed Number is discarded.
        IsNumeric = Double.TryParse(Convert.ToString(Expression),
        NumberStyles.Any,
        NumberFormatInfo.InvariantInfo,
        Number)
    End Function

End Class
