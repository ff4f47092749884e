''' <summary>
''' Collects request status and reason entries for one repair order, each keyed by a request GUID.
''' Id joins the lowercased serial number and repair order GUID with a slash. The defaults of empty
''' strings, an empty GUID and an empty list leave a fresh instance fully populated.
''' </summary>
Public Class RepairOrderRequestStatus
    Public Class RequestStatus
        Public Property RequestRef As Guid = Guid.Empty
        Public Property Status As String = String.Empty
        Public Property Reason As String = String.Empty
    End Class

    Public ReadOnly Property Id As String
        Get
            Return SerialNumber.ToLower + "/" + RepairOrderId.ToString.ToLower
        End Get
    End Property
    Public Property RepairOrderId As Guid = Guid.Empty
    Public Property SerialNumber As String = String.Empty
    Public Property Requests As List(Of RequestStatus) = New List(Of RequestStatus)
End Class
