Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' Hidden from the ServiceStack metadata pages and answered with a Confirmation.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ProspectSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' An empty Prospect is present by default, so ProspectInfo is not Nothing after
        ' construction.
        ProspectInfo = New Prospect
    End Sub

    ''' <summary>
    ''' Prospect information that needs to be saved
    ''' </summary>
    ''' <remarks>
    ''' If the Prospect Id is passed into the information, 
    ''' the system assumes that the information has to updated
    ''' </remarks>
    Public Property ProspectInfo As Prospect

End Class
