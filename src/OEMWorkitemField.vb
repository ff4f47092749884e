''' <summary>
''' Pairs an integer key with a string value for a workitem.
''' </summary>
Public Class OEMWorkitemField
    Public Property Key As Integer
    Public Property Value As String
End Class
