''' <summary>
''' An installation keyed by its primary serial together with its deployment Guid, so one serial
''' can appear in several deployments.
''' </summary>
Public Class Deployment
    Public Sub New()
        ' The list starts empty rather than Nothing, but the public setter can still replace
        ' it with Nothing.
        SerialNumbers = New List(Of String)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            ' The key is the lowercase primary serial, a slash, then the lowercase Guid text.
            ' For example, "AB12" gives "ab12/" followed by the 36-character Guid. It starts
            ' with "/" when PrimarySerialNumber is Nothing.
            Return Me.PrimarySerialNumber?.ToLower + "/" + Me.DeploymentId.ToString().ToLower
        End Get
    End Property
    Public Property DeploymentId As Guid
    Public Property PrimarySerialNumber As String
    Public Property SerialNumbers As List(Of String)
    Public Property IsTriggeringSerialNumberLimited As Boolean
End Class
