' Request and response types for reading, saving, uploading and transferring parts invoices; each
' request that implements IReturn(Of Confirmation) tells a typed ServiceStack client to expect a
' Confirmation back.
Imports ServiceStack.ServiceHost

Public Class PartsInvoiceGetResponse
    Public Property PartsInvoices As List(Of PartsInvoice)
End Class

''' <summary>
''' Restrict with VisibilityTo set to None hides these requests from ServiceStack's metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInvoiceSave
    Implements IReturn(Of Confirmation)
    Public Property PartsInvoiceInfo As New PartsInvoice
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInvoiceUpload
    Implements IReturn(Of Confirmation)
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property PartsInvoiceInfo As Byte()
    Public Property PartsInvoiceSaves As New List(Of PartsInvoice)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInvoiceTransfer
    Implements IReturn(Of Confirmation)
    Public Property StartDate As Date?
    Public Property EndDate As Date?
End Class
