' Workplan event change request that gets a Confirmation back, defaulting to an empty event,
' asynchronous handling and not historical.
Imports ServiceStack.ServiceHost

Public Class WorkplanEventChange
    Implements IReturn(Of Confirmation)

    Public Property EventInfo() As WorkplanEvent = New WorkplanEvent
    Public Property IsAsynchronous() As Boolean = True
    Public Property IsHistorical() As Boolean = False

End Class
