' Declares a pricing request that sends a list of PartPricingCalcArgs with customer and price-code
' details. It gets back a PartPricingGetResponse that holds a status and a list of PartPricing.
Imports ServiceStack.ServiceHost

#Region "PartPricingGet"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartPricingGet
  Implements IReturn(Of PartPricingGetResponse)

  Public Property SerialNumber As String
  ''' <summary>
  ''' Unlike the list properties in the other requests, this has no initializer, so it stays Nothing
  ''' unless the caller assigns it.
  ''' </summary>
  Public Property Parts As List(Of PartPricingCalcArgs)
  Public Property CustomerRef As Guid
  Public Property CustomerCode As String
  Public Property PriceCode As String
  Public Property PriceCodeRef As Guid
End Class

Public Class PartPricingCalcArgs
  Public Property PartRef As Guid
  Public Property PartNumber As String
  Public Property MasterRef As Guid
  Public Property Cost As Decimal
  Public Property Orig As Decimal
End Class

Public Class PartPricingGetResponse
  Public Property Status As String
  Public Property Parts As List(Of PartPricing)
End Class

#End Region
