''' <summary>
''' Reply DTO wrapping the deal tax structure setups in one Response property.
''' </summary>
Public Class DealTaxStructureSetupsGetResponse
    Public Property Response As DealTaxStructureSetups
End Class
