Imports ServiceStack.ServiceHost

''' <summary>
''' Hides this request from ServiceStack's metadata pages, since no endpoint is given visibility.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealAccessorySetupsUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Stays -1 when the caller sends none.
    ''' </summary>
    Public Property MessageId As Integer = -1
    ''' <summary>
    ''' Defaults to True when the caller omits it.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Public Property SerialNumber As String = ""
    Public Property DealAccessorySetupsInfo As Byte()
    Public Property DealAccessorySetupsData As DealAccessorySetups
End Class
