''' <summary>
''' Holds one transportation entry for a serial, with its code, description, priority, web and
''' inactive flags, and the shop Guids it lists. Id joins the lower-cased SerialNumber and
''' TransportationId with "/". The constructor sets SerialNumber to an empty string, so a new object
''' yields "/" followed by the Guid.
''' </summary>
Public Class Transportation
    Public Sub New()
        SerialNumber = String.Empty
        IsInactive = False
        IsWeb = False
        ShopRefs = New List(Of Guid)
    End Sub
    Public ReadOnly Property Id As String
        Get
            ' Id throws if SerialNumber is set to Nothing.
            Return Me.SerialNumber.ToLower & "/" & Me.TransportationId.ToString.ToLower()
        End Get
    End Property
    Public Property TransportationId As Guid
    Public Property SerialNumber As String
    Public Property Code As String
    Public Property Description As String
    Public Property IsInactive As Boolean
    Public Property Priority As Integer
    Public Property IsWeb As Boolean
    Public Property ShopRefs As List(Of Guid)
End Class
