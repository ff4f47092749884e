''' <summary>
''' Used only for bulked data returned from the API
''' </summary>
Public Class TimeClockActivity
    Public Sub New()

    End Sub

    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" if SerialNumber is Nothing, as the constructor leaves it. Example:
            ' "AB12" and 42 give "ab12/42".
            Return SerialNumber?.ToLower() & "/" & TimeClockId
        End Get
    End Property
    Public Property TimeClockId As Integer
    Public Property SerialNumber As String
    Public Property ClockedInUTCOffset As DateTimeOffset
    Public Property ClockedOutUTCOffset As DateTimeOffset
    Public Property UserRef As Guid
    Public Property IsTech As Boolean
End Class
