' Request DTO carrying deal source setups as a byte array and as a typed object; ServiceStack
' answers it with a Confirmation.
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo None keeps this request out of ServiceStack's metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealSourceSetupsUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""

    Public Property DealSourceSetupsInfo As Byte()
    Public Property DealSourceSetupsData As DealSourceSetups
End Class
