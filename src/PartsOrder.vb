' Holds a parts order and its lines, keyed by serial number and order number.
Imports ServiceStack.DataAnnotations

Public Class PartsOrder

    ''' <summary>
    ''' Empty strings rather than Nothing let Id run on a new order, because Id calls ToLower and
    ''' Trim without a null check.
    ''' </summary>
    Public Sub New()
        OrderNumber = ""
        OrderType = ""
        OrderLines = New List(Of PartsOrderLine)()
        SerialNumber = ""
        Status = ""
        ManufacturerInfo = New List(Of PartsOrderManufacturerInfo)()
    End Sub

    Public ReadOnly Property Id As String
        Get
            ' The order number is trimmed, its inner spaces become underscores, and it is
            ' lowercased, so serial "SN01" with order " PO 12 " gives "sn01/po_12".
            Return SerialNumber.ToLower() + "/" + OrderNumber.Trim().Replace(" ", "_").ToLower()
        End Get
    End Property

    Public Property OrderNumber As String
    Public Property ReferenceNumber As String
    Public Property OrderType As String
    Public Property Supplier As String
    Public Property OrderDate As Date
    Public Property SubmissionDate As Date?
    Public Property OrderLines As List(Of PartsOrderLine)
    Public Property SerialNumber As String
    Public Property Status As String
    Public Property LastUpdate As Date
    Public Property Comments As String
    Public Property EmployeeRef As Guid
    Public Property ManufacturerInfo As List(Of PartsOrderManufacturerInfo)

End Class
