' Declares the ServiceStack request types for purchase orders. PurchaseOrderGet carries filters: a
' serial number, an order number, a contact, a status, and from/until pairs for closed, opened and
' modified dates. The other requests return a Confirmation. These are a single-order save, a
' change, a batch upload and a date-bounded transfer. Every type except PurchaseOrderGet and
' PurchaseOrderChange is kept off the metadata listings.
Imports ServiceStack.ServiceHost

Public Class PurchaseOrderGet : Implements IReturn(Of PurchaseOrderGetResponse)
    ''' <summary>
    ''' Filters default to 0, Guid.Empty and an empty string, while SerialNumber and the date bounds
    ''' stay Nothing.
    ''' </summary>
    Public Sub New()
        PurchaseOrderNumber = 0
        ContactRef = Guid.Empty
        Status = String.Empty
    End Sub

    Public Property SerialNumber() As String
    Public Property PurchaseOrderNumber() As Integer
    Public Property ContactRef() As Guid
    Public Property Status() As String
    Public Property ClosedSince() As DateTime?
    Public Property ClosedUntil() As DateTime?
    Public Property OpenedSince() As DateTime?
    Public Property OpenedUntil() As DateTime?
    Public Property ModifiedSince() As DateTime?
    Public Property ModifiedUntil() As DateTime?

End Class

Public Class PurchaseOrderGetResponse
    ''' <summary>
    ''' Unlike the other response types, this list is not created in a constructor, so it is Nothing
    ''' until assigned.
    ''' </summary>
    Public Property PurchaseOrders() As List(Of PurchaseOrder)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PurchaseOrderSave : Implements IReturn(Of Confirmation)
    Public Sub New()
        PurchaseOrderInfo = New PurchaseOrder
    End Sub

    Public Property PurchaseOrderInfo() As PurchaseOrder
End Class

''' <summary>
''' This request has no Restrict attribute, unlike the save and upload requests, so it stays visible
''' in the metadata.
''' </summary>
Public Class PurchaseOrderChange : Implements IReturn(Of Confirmation)
    Public Sub New()
        PurchaseOrderInfo = New PurchaseOrder
        IsAsynchronous = True
    End Sub

    Public Property PurchaseOrderInfo() As PurchaseOrder
    Public Property IsAsynchronous() As Boolean
    Public Property UserRequest() As String
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PurchaseOrderUpload : Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' Defaults are MessageId -1, asynchronous processing, an empty serial number and an empty
    ''' batch.
    ''' </summary>
    Public Sub New()
        MessageId = -1
        IsAsynchronous = True
        SerialNumber = ""
        PurchaseOrderSaves = New List(Of PurchaseOrder)
    End Sub

    Public Property MessageId() As Integer
    Public Property IsAsynchronous() As Boolean
    Public Property SerialNumber() As String

    Public Property PurchaseOrderSaves() As List(Of PurchaseOrder)
End Class

''' <summary>
''' There is no constructor, so both bounds are Nothing unless set.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PurchaseOrderTransfer : Implements IReturn(Of Confirmation)

    Public Property StartDate() As DateTime?
    Public Property EndDate() As DateTime?
End Class
