Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' Hidden from the ServiceStack metadata pages and answered with a Confirmation.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsReturnSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' An empty PartsReturn is present by default, so PartsReturnInfo is not Nothing after
        ' construction.
        PartsReturnInfo = New PartsReturn
    End Sub


    ''' <summary>
    ''' Parts Returns information that needs to be saved
    ''' </summary>
    ''' <remarks>
    ''' If the Parts Return Id is passed into the information, 
    ''' the system assumes that the information has to updated
    ''' </remarks>
    Public Property PartsReturnInfo As PartsReturn

End Class
