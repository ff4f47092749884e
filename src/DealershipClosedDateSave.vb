' Save request for a single closed date, visible on metadata pages only to internal network
' callers.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class DealershipClosedDateSave
    Implements IReturn(Of Confirmation)

    Public Property ClosedDateInfo As New DealershipClosedDate
    Public ReadOnly Property Item() As DealershipClosedDate
        Get
            ' Returns the same ClosedDateInfo instance, not a copy.
            Return ClosedDateInfo
        End Get
    End Property
End Class
