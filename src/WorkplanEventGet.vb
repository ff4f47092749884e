' Workplan event query request that gets a WorkplanEventGetResponse back, and every filter except
' SerialNumber is nullable so it can be left out.
Imports ServiceStack.ServiceHost

Public Class WorkplanEventGet
    Implements IReturn(Of WorkplanEventGetResponse)

    Public Property SerialNumber() As String
    Public Property Id() As Guid?
    Public Property ContactRef() As Guid?
    Public Property SourceRef() As Guid?
    Public Property UserRef() As Guid?
    Public Property EventDateStart() As Date?
    Public Property EventDateEnd() As Date?

End Class

Public Class WorkplanEventGetResponse

    ''' <summary>
    ''' The list starts empty instead of Nothing.
    ''' </summary>
    Public Property Events() As List(Of WorkplanEvent) = New List(Of WorkplanEvent)

End Class
