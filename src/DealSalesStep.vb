''' <summary>
''' One sales step with an integer key, name, ordering value and code.
''' </summary>
Public Class DealSalesStep
    Public Property SalesStepRef As Integer
    Public Property SalesStepName As String
    Public Property SalesStepOrder As Integer
    Public Property Code As String
End Class
