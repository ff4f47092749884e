' Stores a timestamped message with a test flag; ServiceStack's AutoIncrement attribute marks ID
' as database-generated.
Imports ServiceStack.DataAnnotations

Public Class ServiceModelComparison
    <AutoIncrement>
    Public Property ID As Integer
    Public Property DateStamp As DateTime
    Public Property IsTest As Boolean
    Public Property Message As String
End Class
