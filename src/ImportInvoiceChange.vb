Imports ServiceStack.ServiceHost

''' <summary>
''' A change request carrying one import invoice, answered with a Confirmation. UserRef stays
''' Nothing if the caller omits it.
''' </summary>
Public Class ImportInvoiceChange
  Implements IReturn(Of Confirmation)
  Public Property ImportInvoiceInfo As ImportInvoice = New ImportInvoice
  Public Property IsAsynchronous As Boolean = True
  Public Property UserRequest As String
  Public Property UserRef As Guid?
End Class
