' Hidden request to save one warranty payment, whose payment object starts non-null.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class WarrantyPaymentSave
  Implements IReturn(Of Confirmation)
  Public Property WarrantyPaymentInfo As New WarrantyPayment
End Class
