''' <summary>
''' Reply DTO wrapping the deal lender setups in one Response property.
''' </summary>
Public Class DealLenderSetupsGetResponse
    Public Property Response As DealLenderSetups
End Class
