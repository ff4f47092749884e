''' <summary>
''' Reply DTO wrapping the deal warranty setups in one Response property.
''' </summary>
Public Class DealWarrantySetupsGetResponse
    Public Property Response As DealWarrantySetups
End Class
