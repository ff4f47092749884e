''' <summary>
''' Routing and handling flags for one request. Both Booleans default to False, so an envelope
''' with no flags set is handled synchronously at normal priority.
''' </summary>
Public Class MessageEnvelope

    ''' <summary>
    ''' The ID of the related message. This ID can be used by the interface process to determine which request (on the interface process' database) 
    ''' that this response is relevant to.
    ''' </summary>
    ''' <returns></returns>
    Public Property MessageId As Integer

    ''' <summary>
    ''' The type of request that was sent.
    ''' </summary>
    ''' <returns></returns>
    Public Property RequestType As String

    ''' <summary>
    ''' Determine if the request is needs a response.
    ''' If true, this request is processed asynchronously so the receiving application should rely on SendMessage to be notified 
    ''' that a response is available.
    ''' If false, returning from the message handler should handle the response.
    ''' </summary>
    ''' <returns></returns>
    Public Property IsAsync As Boolean

    ''' <summary>
    ''' Determine the priority of the message processing. True for high priority messages. False by default.
    ''' </summary>
    ''' <returns></returns>
    Public Property HighPriority As Boolean

    ''' <summary>
    ''' Represents the partner location endpoint where the body request should be sent
    ''' </summary>
    ''' <returns></returns>
    Public Property Endpoint As String

End Class
