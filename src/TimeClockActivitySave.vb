' Saves one time clock activity, or uploads batches of saves and deletes; the single-save
' constructor creates an empty activity, so TimeClockInfo starts non-null.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class TimeClockActivitySave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        TimeClockInfo = New TimeClockActivity()
    End Sub

    Public Property TimeClockInfo As TimeClockActivity

End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class TimeClockActivityUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' A new upload has MessageId -1 and IsAsynchronous True, and its two lists are empty, until
    ''' the sender sets them.
    ''' </summary>
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property TimeClockActivitySaves As List(Of TimeClockActivity) = New List(Of TimeClockActivity)

    Public Property TimeClockActivityDeletes As List(Of TimeClockActivity) = New List(Of TimeClockActivity)
End Class
