' Models a parts return as a header with its lines and a list of name/value manufacturer entries,
' keyed by an Id built from SerialNumber and ReturnNumber. Id is read-only and rebuilt on each
' read, so changing either property changes the key.
Imports ServiceStack

Public Class PartsReturn
    'Primary Keys
    Public ReadOnly Property Id As String
        Get
            ' SerialNumber "AB12" and ReturnNumber 7 give "ab12/7". The number is not padded, and
            ' a Nothing SerialNumber throws.
            Return $"{SerialNumber.ToLower()}/{ReturnNumber}"
        End Get
    End Property

    ''' <summary>
    ''' Defaults to -1, so an Id read before this is set ends in "/-1".
    ''' </summary>
    Public Property ReturnNumber As Integer = -1

    Public Property ReferenceNumber As String

    Public Property ReturnType As String = ""

    Public Property MftrReturnType As String = ""

    Public Property Supplier As String

    Public Property ReturnDate As DateTime

    ''' <summary>
    ''' Each instance starts with an empty list, so lines can be added without first creating one.
    ''' </summary>
    Public Property ReturnLines As New List(Of PartsReturnLine)

    Public Property SerialNumber As String = ""

    Public Property Status As String = ""

    Public Property LastUpdate As DateTime

    Public Property ManufacturerReturnNumber As String = ""

    Public Property ManufacturerReferenceNumber As String = ""

    Public Property ManufacturerInfo As New List(Of PartsReturnManufacturerInfo)
End Class

Public Class PartsReturnLine
    Public Property PartRef As Guid
    Public Property PartNumber As String

    Public Property Quantity As Decimal

    Public Property ReturnType As String

    Public Property Cost As Decimal

    Public Property Bin As String

    Public Property Notes As String
End Class

Public Class PartsReturnManufacturerInfo
    Public Property Name As String
    Public Property Value As String
End Class
