''' <summary>
''' Carries a user-targeted notification of one NotificationTypes kind with its payload as JSON
''' text, hidden from ServiceStack metadata by VisibilityTo None.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class Notification
    Public Enum NotificationTypes
        InboundCall
        UserMessage
        CompletedCall
        Workitem
    End Enum

    Public Property SerialNumber As String
    Public Property UserId As Integer
    Public Property UserGuid As Guid
    Public Property NotificationType As NotificationTypes
    Public Property JSONData As String

End Class
