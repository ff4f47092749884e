Public Class PartsAdjustment
    Public ReadOnly Property Id As String
        Get
            ' Keys stay distinct only if AdjustmentID is unique within a serial number, e.g.
            ' "ab12/42". A null SerialNumber leaves "/" first.
            Return SerialNumber?.ToLower() & "/" & AdjustmentID
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property AdjustmentID As Integer
    Public Property PartID As Guid
    Public Property PartNumber As String
    Public Property MasterName As String
    Public Property UserRef As Integer
    Public Property Quantity As Decimal
    Public Property AdjustmentDate As DateTime
    Public Property Comments As String
    Public Property AdjustmentType As String
End Class
