' Request that wraps one PartMasterNotification for saving and is answered with a Confirmation.
Imports ServiceStack.ServiceHost

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class PartMasterNotificationSave
    Implements IReturn(Of Confirmation)
    Public Property PMNotification As New PartMasterNotification
End Class
