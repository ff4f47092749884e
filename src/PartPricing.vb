''' <summary>
''' One priced part as returned in PartPricingGetResponse.Parts, with its price code and amounts.
''' </summary>
Public Class PartPricing
    Public Property PartRef As Guid
    Public Property MasterRef As Guid
    Public Property PartNumber As String
    Public Property Orig As Decimal
    Public Property List As Decimal
    Public Property PriceCode As String
    Public Property PriceCodeRef As Guid
    Public Property Value As Decimal
End Class
