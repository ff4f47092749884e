''' <summary>
''' Describes one recommended service: its due odometer and date, severity, operation code,
''' description, added date and advisor text.
''' </summary>
Public Class RecommendedService
    Public Property DueOdometer As Integer
    Public Property DueDate As Date
    Public Property Severity As Integer
    Public Property OpCode As String
    Public Property Description As String
    Public Property AddedDate As Date
    Public Property AdvisorDisplay As String
End Class
