''' <summary>
''' Une combinaison d'actions : charge linéique pondérée (daN/ml, signée).
''' </summary>
Public Class ClsCombinaison
    Public Property Charge_Pondere As Double
End Class
