' Carries one service model comparison to save and is answered with a Confirmation; the
' constructor creates an empty one, so the property starts non-null.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ServiceModelComparisonSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ServiceModelComparisonInfo = New ServiceModelComparison()
    End Sub

    Public Property ServiceModelComparisonInfo As ServiceModelComparison
End Class
