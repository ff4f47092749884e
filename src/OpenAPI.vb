' Declares two ServiceStack queries. DealCountGet2 carries a serial number, a status list and a
' sales rep and returns a single Count. PartsInvoiceContactGet carries invoice ids, numbers, a
' contact, a status and paired since/until dates and returns a list of PartsInvoiceContact.
Imports ServiceStack.ServiceHost

#Region "DealCountGet2"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealCountGet2
  Implements IReturn(Of DealCountGet2Response)

  Public Property SerialNumber As String
  Public Property StatusList As List(Of String)
  Public Property DealSalesRep As Guid = Guid.Empty

End Class

Public Class DealCountGet2Response
  Public Property Count As Integer
End Class

#End Region

Public Class PartsInvoiceContactGet
  Implements IReturn(Of PartsInvoiceContactGetResponse)

  Public Property SerialNumber As String
  Public Property PartsInvoiceId As Guid = Guid.Empty
  Public Property PartsInvoiceNumber As Integer = 0
  Public Property RawPartsInvoiceNumber As String = String.Empty
  Public Property ContactRef As Guid = Guid.Empty
  Public Property Status As String = String.Empty
  ''' <summary>
  ''' The nullable dates let a caller leave either bound unset, which is distinct from any real date
  ''' value.
  ''' </summary>
  Public Property CashieredSince As DateTime?
  Public Property CashieredUntil As DateTime?
  Public Property ModifiedSince As DateTime?
  Public Property ModifiedUntil As DateTime?
  Public Property ContactSalesRepRef As Guid = Guid.Empty
End Class


Public Class PartsInvoiceContactGetResponse
  Public Property Items As List(Of PartsInvoiceContact)
End Class
