''' <summary>
''' Profilé d'une panne ou d'une poutre (IPN ou IPE) : dimensions, caractéristiques et classes.
''' Sauvegardé en XML avec ClsPanne et ClsPoutre.
''' </summary>
<Serializable()>
Public Class ClsProfile
    Public Property Mod_Prof As Integer = 2 ' 1 IPN, 2 IPE
    Public Property type_prof As Integer ' hauteur nominale
    Public Property fy As Integer = 235 ' MPa
    Public Property h As Double ' mm
    Public Property b As Double
    Public Property tw As Double
    Public Property tf As Double
    Public Property r As Double
    Public Property hw As Double
    Public Property A As Double ' cm²
    Public Property Avz As Double
    Public Property PP As Double ' kg/m
    Public Property Iyy As Double ' cm4
    Public Property Izz As Double
    Public Property iy As Double ' cm
    Public Property iz As Double
    Public Property It As Double
    Public Property Iw As Double ' 10³ cm6
    Public Property Wely As Double ' cm³
    Public Property Welz As Double
    Public Property Wply As Double
    Public Property Wplz As Double
    Public Property Classe_Flexyy As Integer
    Public Property Classe_Flexzz As Integer
    Public Property C_AmeFlechie As Integer
    Public Property C_CompSemel As Integer

    Public Sub Caracteristiques_Profiles(ByRef Verif As Boolean)
        ' Issue 3 : lecture des caractéristiques dans les tables de profilés.
    End Sub

    Public Sub Classification_Profile(ByRef Verif As Boolean)
        ' Issue 3 : classification suivant l'EN 1993-1-1 tableau 5.2.
    End Sub
End Class
