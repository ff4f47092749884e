' Fetches to-do document setups for a serial number; ModifiedSince is nullable, so a caller may
' leave it unset.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoDocumentSetupsGet
    Implements IReturn(Of ToDoDocumentSetupsGetResponse)
    Public Property SerialNumber As String
    Public Property ModifiedSince As Date?
End Class

Public Class ToDoDocumentSetupsGetResponse
    Public Property Response As ToDoDocumentSetups
End Class
