' Request and response for dealership closed dates, returned as a list.
Imports ServiceStack.ServiceHost

Public Class DealershipClosedDateGet
    Implements IReturn(Of DealershipClosedDateGetResponse)

    Public Property SerialNumber As String
    Public Property DealershipClosedDateID As Guid = Guid.Empty
    Public Property IncludePastClosedDates As Boolean = False
End Class

Public Class DealershipClosedDateGetResponse
    ''' <summary>
    ''' This property has no initialiser, so it is Nothing until something assigns it.
    ''' </summary>
    Public Property DealershipClosedDates() As List(Of DealershipClosedDate)
End Class
