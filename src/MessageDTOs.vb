Imports ServiceStack.ServiceHost

' Rest API Description: Used to query a list of messages by endpoint (serial number), filter(msg type, topic, etc) 
<RouteAttribute("/Messages")>
<RouteAttribute("/Messages/{Endpoint}/{Filter}")>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class MessageGet
    Implements IReturn(Of MessageGetResponse)
    ''' <summary>
    ''' Both default to empty strings rather than Nothing, so a request to the bare /Messages
    ''' route still carries non-null filter values.
    ''' </summary>
    Public Property Endpoint As String = ""
    Public Property Filter As String = ""

End Class

Public Class MessageGetResponse
    Public Property Messages As List(Of Message) = New List(Of Message)
    ''' <summary>
    ''' Unlike Messages, this has no initial value and stays Nothing unless set.
    ''' </summary>
    Public Property Paths As String()
End Class

' Rest API Description: Used to query the message details for a specific message.  Includes the message that was sent and if it was sent, the message that was received in reply.
<RouteAttribute("/MessageDetails/{Id}")>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class MessageDetails
    Implements IReturn(Of IHttpResult)
    Public Property Id As Integer
End Class
