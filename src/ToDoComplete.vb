' Request to finish a to-do for a user, with notes; Type sets how it is finished and defaults to
' ExecuteOnServer, the enum's zero member, when unset.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)> Public Class ToDoComplete
    Implements IReturn(Of Confirmation)
    Public Property SerialNumber As String
    Public Property ToDoRef As Guid
    Public Property UserRef As Guid
    Public Property Notes As String
    Public Property Type As CompletionType

    Public Enum CompletionType
        ExecuteOnServer
        MarkComplete
        MarkCancelled
    End Enum
End Class
