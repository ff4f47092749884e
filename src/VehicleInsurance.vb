''' <summary>
''' Holds a vehicle's insurance policy and agent details; the text fields default to empty strings.
''' </summary>
Public Class VehicleInsurance
    Public Property Company As String = ""
    Public Property Policy As String = ""
    Public Property ExpiryDate As DateTime
    Public Property AgentName As String = ""
    Public Property AgentPhoneNumber As String = ""
End Class
