''' <summary>
''' Profilé d'une panne ou d'une poutre (IPN ou IPE) : dimensions, caractéristiques et classes.
''' Sauvegardé en XML avec ClsPanne et ClsPoutre.
''' </summary>
<Serializable()>
Public Class ClsProfile
    Public Property Mod_Prof As Integer = 2 ' 1 IPN, 2 IPE
    Public Property type_prof As Integer ' hauteur nominale
    ''' <summary>
    ''' fy is passed to the classification but not to the geometry call, so changing it can change
    ''' the four class properties but not the dimensions.
    ''' </summary>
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

    ''' <summary>
    ''' Every geometric property from h to Iw, plus hw, is filled by one call to
    ''' EC3.Caracteristique_Geometrique, driven by Mod_Prof and type_prof. The local d is also
    ''' returned but never kept, and Verif is passed straight through.
    ''' </summary>
    Public Sub Caracteristiques_Profiles(ByRef Verif As Boolean)
        Dim d As Double
        EC3.Caracteristique_Geometrique(Mod_Prof, type_prof, h, b, tw, tf, r, A, Avz, PP, Iyy, Wely, Wply, iy, Izz, Welz, Wplz, iz, It, Iw, d, hw, Verif)
    End Sub

    Public Sub Classification_Profile(ByRef Verif As Boolean)
        Dim ε, c_tf, c_tw, N1, N2, N3, Nc1, Nc2, Nc3 As Double
        Dim Semelle, Flexyy, Flexzz, Compression As Integer
        EC3.Classification_Profile(Mod_Prof, type_prof, ε, c_tf, c_tw, N1, N2, N3, Semelle, Flexyy, Flexzz, Nc1, Nc2, Nc3, fy, Compression, Verif)
        ' If Verif comes back False, the four class properties keep whatever values they held
        ' before.
        If Not Verif Then Exit Sub
        C_CompSemel = Semelle
        ' The web class comes from EC3.Classe_Ame_NM with 0 and N1 to N3 from the classification
        ' call.
        C_AmeFlechie = EC3.Classe_Ame_NM(0, N1, N2, N3)
        Classe_Flexyy = Flexyy
        Classe_Flexzz = Flexzz
    End Sub
End Class
