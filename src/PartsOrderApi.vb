' Requests for saving, uploading, processing and listing parts orders; an upload carries separate
' lists of orders to save and orders to delete.
Imports ServiceStack.ServiceHost

Public Class PartsOrderGetResponse
    Public Property PartsOrders As List(Of PartsOrder)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsOrderSave
    Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' As New gives each request its own order, built by the PartsOrder constructor, so Id works
    ''' before any field is set.
    ''' </summary>
    Public Property PartsOrderInfo As New PartsOrder
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsOrderUpload
    Implements IReturn(Of Confirmation)
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property PartsOrders As Byte()
    Public Property PartsOrderSaves As New List(Of PartsOrder)
    Public Property PartsOrderDeletes As New List(Of PartsOrder)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsOrderProcess
    Implements IReturn(Of Confirmation)
    Public Property PartsOrderInfo As New PartsOrder
End Class
