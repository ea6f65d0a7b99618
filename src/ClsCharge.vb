''' <summary>
''' Charges d'une panne ou d'une poutre : données (daN/m²) et charges linéiques calculées (daN/ml).
''' Sauvegardé en XML avec ClsPanne et ClsPoutre.
''' </summary>
<Serializable()>
Public Class ClsCharge
    Public Property Couv As Double ' couverture, daN/m²
    Public Property Plaf As Double ' faux plafond, daN/m²
    Public Property Gautre As Double ' autre charge permanente, daN/m²
    Public Property plafProjete As Boolean
    Public Property GautreProjete As Boolean
    Public Property SnOK As Boolean
    Public Property Altitude As Double ' m
    Public Property Sn_s As Double ' neige normale, daN/m² en projection horizontale
    Public Property Sna_s As Double ' neige accidentelle, daN/m²
    Public Property W_OK As Boolean
    Public Property Wsurp As Double ' vent de soulèvement, daN/m²
    Public Property Wdep As Double ' vent descendant, daN/m²
    Public Property Q_autre As Boolean
    Public Property Q_s As Double ' autre charge d'exploitation, daN/m²
    Public Property ψ0q As Double = 0.7
    Public Property ψ2Q As Double
    ' Charges calculées, daN/ml
    Public Property Gtot As Double
    Public Property Sn As Double
    Public Property Sna As Double
    Public Property Q As Double
    Public Property ψ0sn As Double = 0.5
    Public Property ψ0w As Double = 0.6
    Public Property Q_H As Double ' toiture catégorie H, daN/m²
    Public Property Q_Hψ0 As Double
    Public Property Q_Hψ2 As Double

    ''' <summary>
    ''' Coefficients ψ0 par défaut, EN 1990 tableau A1.1 et annexe nationale française :
    ''' neige 0.5 jusqu'à 1000 m d'altitude, 0.7 au-delà ; vent 0.6.
    ''' </summary>
    Public Sub ψ0_Altitude()
        ψ0sn = If(Altitude > 1000, 0.7, 0.5)
        ψ0w = 0.6
    End Sub
End Class
