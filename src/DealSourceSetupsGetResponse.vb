''' <summary>
''' Reply DTO whose Response starts as a new, non-null DealSourceSetups instance.
''' </summary>
Public Class DealSourceSetupsGetResponse
    Public Property Response As New DealSourceSetups
End Class
