Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' No Restrict attribute, unlike PartsReturnSave and PartsReturnProcess, so it appears on the
''' metadata pages.
''' </summary>
Public Class PartsReturnChange
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' An empty PartsReturn is present by default, while UserRequest stays Nothing.
        PartsReturnInfo = New PartsReturn
        IsAsynchronous = True
    End Sub

    ''' <summary>
    ''' Parts Return to be updated. 
    ''' </summary>
    ''' <remarks>
    ''' At source if any changes are accumulated, 
    ''' they needs to be updated in single transaction</remarks>
    Public Property PartsReturnInfo As PartsReturn

    ''' <summary>
    ''' Flags if the update is to be done asynchronous
    ''' </summary>
    Public Property IsAsynchronous As Boolean

    ''' <summary>
    ''' Any remarks for the request.
    ''' </summary>
    Public Property UserRequest As String

End Class
