Public Class Activity

    Public ReadOnly Property Id() As String
        Get
            ' SerialNumber has no default here, so Id starts with "/" until it is set.
            Return SerialNumber?.ToLower & "/" & ActivityId.ToString.ToLower
        End Get
    End Property

    Public Property SerialNumber() As String
    Public Property ActivityId() As Guid
    Public Property [Date]() As Date
    Public Property Notes() As String
    Public Property ParentRef() As Guid
    Public Property UserRef() As Guid

End Class
