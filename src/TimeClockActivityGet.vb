' Request for time clock activities between two dates, optionally limited to technicians; unset
' dates default to Date.MinValue and an unset UserRef to Guid.Empty.
Imports ServiceStack
Imports ServiceStack.ServiceHost
Public Class TimeClockActivityGet
    Implements IReturn(Of TimeClockActivityGetResponse)

    Public Property UserRef As Guid
    Public Property SerialNumber As String
    Public Property StartDate As Date
    Public Property EndDate As Date
    Public Property TechniciansOnly As Boolean

End Class
Public Class TimeClockActivityGetResponse
    Public Property TimeClockActivities As List(Of TimeClockActivity)

End Class
