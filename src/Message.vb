''' <summary>
''' Stores a message bound for an endpoint, with its request data, confirmation, attempt count and
''' reference values. The database assigns Id through the ServiceStack AutoIncrement attribute.
''' Status is typed as StatusTypes and starts as Pending. CreationDate takes the UTC time when the
''' object is created.
''' </summary>
Public Class Message

    Public Enum StatusTypes
        Pending
        Complete
        Failed
        InProgress
        Deleted
        Expired
    End Enum

    <ServiceStack.DataAnnotations.AutoIncrement>
    Public Property Id As Integer

    Public Property Endpoint As String

    Public Property RequestType As String

    Public Property RequestData As String

    Public Property Confirmation As String

    Public Property Status As StatusTypes = StatusTypes.Pending

    Public Property Attempts As Integer

    Public Property CreationDate As Date = Date.UtcNow

    Public Property LastUpdate As Date

    Public Property ReferenceId As String

    Public Property ReferenceNumber As String

    Public Property PartnerEndpoint As Integer 'PartnerHubEndpoints.Id

End Class
