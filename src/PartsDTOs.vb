' Declares ServiceStack request and response messages for parts inventory and parts invoices. Get
' requests carry filters and are answered with lists, save and change requests wrap one record and
' return a Confirmation, and the upload request bundles saves and deletes with a raw byte payload.
' PartsInventoryLiteGet reuses every PartsInventoryGet filter but declares a lighter response of
' PartsInventoryLite records.
Imports ServiceStack.ServiceHost

' Rest API Description: Used to view a view a list of parts inventories.  You can filter by serial number, part number, modification date range and receipt date range.
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInventoryGet
    Implements IReturn(Of PartsInventoryGetResponse)

    Public Property SerialNumber As String
    Public Property PartId As Guid = Guid.Empty
    Public Property PartNumber As String = String.Empty
    Public Property Description As String = String.Empty
    Public Property Status As String = String.Empty
    Public Property PartMaster As String = String.Empty
    ''' <summary>
    ''' Each Since/Until pair is nullable, so either bound can stay Nothing when the caller leaves
    ''' that end of the range open.
    ''' </summary>
    Public Property ModifiedSince As DateTime?
    Public Property ModifiedUntil As DateTime?
    Public Property ReceiptSince As DateTime?
    Public Property ReceiptUntil As DateTime?
    Public Property SaleSince As DateTime?
    Public Property SaleUntil As DateTime?
    Public Property ActivitySince As DateTime?
    Public Property ActivityUntil As DateTime?
    Public Property EntrySince As DateTime?
    Public Property EntryUntil As DateTime?
    ''' <summary>
    ''' These lists have no initializer, unlike the lists on the save and upload types, so they stay
    ''' Nothing until a caller assigns them.
    ''' </summary>
    Public Property PartIdList As List(Of Guid)
    Public Property StrippedNumber As String = String.Empty
    Public Property PartNumbersList As List(Of String)
    Public Property StrippedNumbersList As List(Of String)
    Public Property Source As String
End Class

''' <summary>
''' Inherits all of the filter properties, so a lite query is built the same way as a full one and
''' only the declared reply type differs.
''' </summary>
Public Class PartsInventoryLiteGet
    Inherits PartsInventoryGet
    Implements IReturn(Of PartsInventoryLiteGetResponse)
End Class

Public Class PartsInventoryGetResponse
    Public Property Parts As List(Of PartsInventory)
End Class

Public Class PartsInventoryLiteGetResponse
    Public Property Parts As List(Of PartsInventoryLite)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInventorySave
    Implements IReturn(Of Confirmation)
    Public Property PartsInventoryInfo As New PartsInventory
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsInventoryUpload
    Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' None of these properties has an initializer, so a new instance has MessageId 0 and
    ''' IsAsynchronous False, unlike OpCodeUpload's -1 and True.
    ''' </summary>
    Public Property MessageId As Integer
    Public Property IsAsynchronous As Boolean
    Public Property SerialNumber As String
    Public Property PartsInfo As Byte()

    Public Property PartsSaves As New List(Of PartsInventory)
    Public Property PartsDeletes As New List(Of PartsInventory)

End Class
Public Class PartsInventoryChange
    Implements IReturn(Of Confirmation)
    Public Property PartInfo As New PartsInventory
    ''' <summary>
    ''' Defaults to True, as it does on PartsInvoiceChange.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
End Class
' Rest API Description: Used to view a view a list of parts invoices.  You can filter by serial number, part number, modification date range and receipt date range.
Public Class PartsInvoiceGet
    Implements IReturn(Of PartsInvoiceGetResponse)

    Public Property SerialNumber As String
    ''' <summary>
    ''' A caller that sets no id or number gets Guid.Empty and 0 as the defaults.
    ''' </summary>
    Public Property PartsInvoiceId As Guid = Guid.Empty
    Public Property PartsInvoiceNumber As Integer = 0
    Public Property RawPartsInvoiceNumber As String = String.Empty
    Public Property ContactRef As Guid = Guid.Empty
    Public Property Status As String = String.Empty
    Public Property CashieredSince As DateTime?
    Public Property CashieredUntil As DateTime?
    Public Property ModifiedSince As DateTime?
    Public Property ModifiedUntil As DateTime?

End Class

Public Class PartsInvoiceChange
    Implements IReturn(Of Confirmation)
    Public Property PartsInvoiceInfo As New PartsInvoice
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
End Class
