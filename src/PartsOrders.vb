' Holds the data for a parts order line: quantities ordered, received and cancelled, cost, and who
' it is for. Each line carries a list of manufacturer name/value pairs.
Imports System

Public Class PartsOrderLine

    Public Property OrderLineId As String
    Public Property PartNumber As String
    Public Property PartRef As Guid
    Public Property Quantity As Decimal
    Public Property Bin As String
    Public Property OrderType As String
    Public Property Priority As String
    Public Property Cost As Decimal
    Public Property CSR As String
    Public Property EmployeeRef As Guid
    Public Property ContactRef As Guid
    Public Property ContactName As String
    Public Property QuantityReceived As Decimal
    Public Property QuantityCancelled As Decimal
    Public Property Comments As String
    Public Property VIN As String
    ''' <summary>
    ''' The list starts empty rather than Nothing, so entries can be added at once. Names are not
    ''' checked for duplicates.
    ''' </summary>
    Public Property ManufacturerInfo As List(Of PartsOrderManufacturerInfo) = New List(Of PartsOrderManufacturerInfo)

End Class

Public Class PartsOrderManufacturerInfo

    Public Property Name As String
    Public Property Value As String

End Class
