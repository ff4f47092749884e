Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' No Restrict attribute, so this request is listed on the metadata pages.
''' </summary>
Public Class RepairOrderChange
    Implements IReturn(Of Confirmation)

    Public Sub New()
        RepairOrderInfo = New RepairOrder
        IsAsynchronous = True
        ' Guid.Empty stands until the caller supplies the logged-in user, and UserRequest
        ' stays Nothing.
        UserRef = Guid.Empty
    End Sub

    Public Property RepairOrderInfo As RepairOrder

    ''' <summary>
    ''' Flags if the update is to be done asynchronous
    ''' </summary>
    Public Property IsAsynchronous As Boolean

    ''' <summary>
    ''' Any remarks for the request.
    ''' </summary>
    Public Property UserRequest As String

    ''' <summary>
    ''' Information of Logged in user.
    ''' </summary>
    ''' <remarks>
    ''' This information may appear in the logging or audit reports.
    ''' </remarks>
    Public Property UserRef As Guid

End Class
