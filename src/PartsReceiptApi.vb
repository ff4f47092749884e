' Requests for listing, saving and transferring parts receipts; Save and Transfer are hidden from
' metadata and return a Confirmation.
Imports ServiceStack.ServiceHost

Public Class PartsReceiptGetResponse
    Public Property PartsReceipts As List(Of PartsReceipt)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsReceiptSave
    Implements IReturn(Of Confirmation)
    Public Property PartsReceiptInfo As New PartsReceipt
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsReceiptTransfer
    Implements IReturn(Of Confirmation)
    Public Property StartDate As Date?
    Public Property EndDate As Date?
End Class
