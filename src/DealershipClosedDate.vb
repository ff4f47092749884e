''' <summary>
''' Holds one closed date for a dealership serial number. Id is built on each read from the
''' lowercased SerialNumber, a slash and the lowercase DealershipClosedDateId.
''' </summary>
Public Class DealershipClosedDate
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower() & "/" & DealershipClosedDateId.ToString().ToLower()
        End Get
    End Property

    Public Property DealershipClosedDateId As Guid
    Public Property SerialNumber As String
    Public Property ClosedDate As Date
    Public Property Duration As String
    Public Property Memo As String
    Public Property LastUpdate As Date
    Public Property IsDeleted As Boolean
End Class
