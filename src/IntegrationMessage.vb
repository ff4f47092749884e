''' <summary>
''' Stores an outbound integration request with its confirmation and attempt count. The ServiceStack
''' AutoIncrement attribute makes the database assign Id. CreationDate takes the UTC time at
''' construction. Status is an Integer, so StatusTypes values (Pending 0 to Discarded 3) are stored
''' as numbers.
''' </summary>
Public Class IntegrationMessage

    Public Enum StatusTypes
        Pending
        Complete
        Failed
        Discarded
    End Enum

    <ServiceStack.DataAnnotations.AutoIncrement>
    Public Property Id As Integer

    Public Property Endpoint As String

    Public Property SerialNumber As String

    Public Property RequestType As String

    Public Property RequestData As String

    Public Property Confirmation As String

    Public Property Status As Integer

    Public Property Attempts As Integer

    Public Property CreationDate As DateTime = DateTime.UtcNow

    Public Property LastUpdate As DateTime

    Public Property ReferenceId As String
End Class
