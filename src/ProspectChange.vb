Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' Hidden from the ServiceStack metadata pages and answered with a Confirmation.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ProspectChange
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' An empty Prospect is present by default, while UserRequest stays Nothing.
        ProspectInfo = New Prospect
        IsAsynchronous = True
    End Sub

    ''' <summary>
    ''' Prospect to be updated. 
    ''' </summary>
    ''' <remarks>
    ''' At source if any changes are accumulated, 
    ''' they needs to be updated in single transaction</remarks>
    Public Property ProspectInfo As Prospect

    ''' <summary>
    ''' Flags if the update is to be done asynchronous
    ''' </summary>
    Public Property IsAsynchronous As Boolean

    ''' <summary>
    ''' Any remarks for the request.
    ''' </summary>
    Public Property UserRequest As String

End Class
