' Request and response pair for fetching service model comparisons by serial number; typed
' ServiceStack clients read the reply as the response class.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ServiceModelComparisonGet
    Implements IReturn(Of ServiceModelComparisonGetResponse)

    Public Property SerialNumber As String
    Public Property MaxResults As Integer
    Public Property TestChanges As Boolean
End Class

Public Class ServiceModelComparisonGetResponse
    Public Property ServiceModelComparisons As List(Of ServiceModelComparison)
End Class
