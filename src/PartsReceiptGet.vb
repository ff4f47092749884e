' A query for parts receipts by serial number, receipt number, a receipt date, or since and until
' ranges on receipt and modification dates; typed clients get a PartsReceiptGetResponse back.
Imports ServiceStack.ServiceHost

Public Class PartsReceiptGet
    Implements IReturn(Of PartsReceiptGetResponse)
    Public Property SerialNumber As String
    Public Property ReceiptNumber As String = String.Empty
    Public Property ReceiptDate As Date?
    Public Property ReceiptSince As Date?
    Public Property ReceiptUntil As Date?
    Public Property ModifiedSince As Date?
    Public Property ModifiedUntil As Date?
End Class
