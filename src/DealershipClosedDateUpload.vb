' Bulk upload of dealership closed dates. It holds separate lists of records to save and to
' delete, plus a raw byte payload.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class DealershipClosedDateUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' The default -1 remains when the caller never sets it.
    ''' </summary>
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property DealershipClosedDateInfo As Byte()
    Public Property DealershipClosedDateSaves As New List(Of DealershipClosedDate)
    Public Property DealershipClosedDateDeletes As New List(Of DealershipClosedDate)
End Class
