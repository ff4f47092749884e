' Declares ServiceStack request and response types for integration messages. IntegrationMessageGet
' and IntegrationMessageDetails are routed GET requests, while IntegrationMessageConfirm is
' restricted with VisibilityTo None, keeping it off the metadata listings. It returns nothing and
' defaults to unsuccessful with empty text fields.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class IntegrationMessageConfirm : Implements IReturnVoid
    Public Property MessageId As Integer
    Public Property WasSuccessful As Boolean = False

    Public Property Status As IntegrationMessage.StatusTypes?
    Public Property Message As String = ""
    Public Property ReferenceId As String = ""
End Class

<Route("/IntegrationMessages")>
<Route("/IntegrationMessages/{Endpoint}/{Filter}")>
Public Class IntegrationMessageGet : Implements IReturn(Of IntegrationMessageGetResponse)
    ''' <summary>
    ''' Endpoint and Filter default to empty strings, so a call on the bare "/IntegrationMessages"
    ''' route leaves them empty rather than Nothing.
    ''' </summary>
    Public Property Endpoint() As String = ""
    Public Property Filter() As String = ""
End Class

<Route("/IntegrationMessageDetails/{Id}")>
Public Class IntegrationMessageDetails : Implements IReturn(Of IHttpResult)
    Public Property Id() As Integer
End Class

Public Class IntegrationMessageGetResponse
    ''' <summary>
    ''' Messages starts as an empty list, but Paths is left Nothing until set.
    ''' </summary>
    Public Sub New()
        Messages = New List(Of IntegrationMessage)
    End Sub

    Public Property Messages() As List(Of IntegrationMessage)
    Public Property Paths() As String()
End Class
