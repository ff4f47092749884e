' Warranty payment lookup by serial number, payment number and optional date range, hidden from
' metadata listings; the response's WarrantyPayments list starts empty, not Nothing.
Imports ServiceStack.ServiceHost
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class WarrantyPaymentGet
  Implements IReturn(Of WarrantyPaymentGetResponse)
  Public Property SerialNumber As String = String.Empty
  Public Property PaymentNumber As String = String.Empty
  Public Property PaymentSince As DateTime?
  Public Property PaymentUntil As DateTime?
End Class
Public Class WarrantyPaymentGetResponse
  Public Property WarrantyPayments As List(Of WarrantyPayment) = New List(Of WarrantyPayment)
End Class
