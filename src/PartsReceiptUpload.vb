Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo None keeps this request off the ServiceStack metadata pages, and typed clients
''' get a Confirmation back.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsReceiptUpload
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' Starts at -1, not 0, until the caller assigns an upload id.
        MessageId = -1
        IsAsynchronous = True
        SerialNumber = ""
        ' The list starts empty, so it is not Nothing after construction, while
        ' PartsReceiptInfo is left Nothing.
        PartsReceiptSaves = New List(Of PartsReceipt)
    End Sub

    ''' <summary>
    ''' Upload Id in transaction.
    ''' </summary>
    Public Property MessageId As Integer

    ''' <summary>
    ''' Flags if the upload is to be done asynchronous
    ''' </summary>
    Public Property IsAsynchronous As Boolean

    ''' <summary>
    ''' Serial Number implies from which parts receipts are to be uploaded.
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Parts Receipt Information serialized and encoded to byte array
    ''' </summary>
    Public Property PartsReceiptInfo As Byte()

    ''' <summary>
    ''' Actual data available for Parts Receipt
    ''' </summary>
    Public Property PartsReceiptSaves As List(Of PartsReceipt)

End Class
