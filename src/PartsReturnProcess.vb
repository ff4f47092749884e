Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsReturnProcess
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Same shape as PartsReturnSave: one PartsReturn, empty by default.
    ''' </summary>
    Public Sub New()
        PartsReturnInfo = New PartsReturn
    End Sub


    ''' <summary>
    ''' Parts Return information that needs to be Processed
    ''' </summary>
    Public Property PartsReturnInfo As PartsReturn

End Class
