' Request and response types for reading, saving, uploading and transferring parts quotes, in the
' same shape as the invoice requests.
Imports ServiceStack.ServiceHost

Public Class PartsQuoteGetResponse
    Public Property PartsQuotes As List(Of PartsQuote)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsQuoteSave
    Implements IReturn(Of Confirmation)
    Public Property PartsQuoteInfo As New PartsQuote
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsQuoteUpload
    Implements IReturn(Of Confirmation)
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    ''' <summary>
    ''' An upload can carry both a raw byte payload and a list of quote objects, and nothing here
    ''' ties one to the other.
    ''' </summary>
    Public Property PartsQuoteInfo As Byte()
    Public Property PartsQuoteSaves As New List(Of PartsQuote)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsQuoteTransfer
    Implements IReturn(Of Confirmation)
    Public Property StartDate As Date?
    Public Property EndDate As Date?
End Class
