' Holds a parts receipt and its lines, keyed by serial number and receipt GUID.
Imports ServiceStack
Imports ServiceStack.DataAnnotations

Public Class PartsReceipt
    'Primary Keys
    Public ReadOnly Property Id As String
        Get
            ' There is no null check on SerialNumber, so its "" default keeps Id from throwing on
            ' a new receipt, while assigning Nothing would make it throw.
            Return $"{SerialNumber.ToLower()}/{ReceiptID.ToString().ToLower()}"
        End Get
    End Property

    Public Property SerialNumber As String = ""
    Public Property ReceiptID As Guid

    Public Property ReceiptDate As DateTime

    Public Property ReceiptNumber As String = ""

    Public Property ReceiptLines As New List(Of PartsReceiptLine)

    Public Property LastUpdate As DateTime
End Class

Public Class PartsReceiptLine

    Public Property LineId As String

    Public Property PartNumber As String

    Public Property PartRef As Guid

    Public Property OrderNumber As String = ""

    Public Property OrderRef As String = ""

    Public Property Quantity As Decimal

    Public Property CancelledQuantity As Decimal

    Public Property Cost As Decimal

    ''' <summary>
    ''' CSR is free text here, with no GUID reference beside it as the invoice and quote lines have.
    ''' </summary>
    Public Property CSR As String
End Class
