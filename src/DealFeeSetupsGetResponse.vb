''' <summary>
''' Reply DTO wrapping the deal fee setups in one Response property.
''' </summary>
Public Class DealFeeSetupsGetResponse
    Public Property Response As DealFeeSetups
End Class
