''' <summary>
''' Carries a discount's code, description and decimal amount as plain settable properties.
''' </summary>
Public Class RepairOrderDiscount
    Public Property Code As String
    Public Property Description As String
    Public Property Amount As Decimal
End Class
