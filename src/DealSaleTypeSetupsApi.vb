' Request and response contracts for deal sale type setups over ServiceStack. Each request's
' IReturn type tells typed clients how to deserialize the reply: the upload gets a Confirmation,
' and the get gets a wrapper holding one setups object.
Imports ServiceStack.ServiceHost

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class DealSaleTypesSetupsUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property DealSaleTypeSetupsInfo As Byte()
  Public Property DealSaleTypesSetupsData As DealSaleTypesSetups

End Class

Public Class DealSaleTypesSetupsGet
  Implements IReturn(Of DealSaleTypesSetupsGetResponse)

  Public Property SerialNumber As String
  Public Property ModifiedSince As DateTime?

End Class

Public Class DealSaleTypesSetupsGetResponse
  Public Property Response As DealSaleTypesSetups
End Class
