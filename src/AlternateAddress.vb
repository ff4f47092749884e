''' <summary>
''' Plain holder for an alternate mailing address; every text field starts as an empty string rather
''' than Nothing.
''' </summary>
Public Class AlternateAddress
  Public Property Name As String = String.Empty
  Public Property Address As String = String.Empty
  Public Property City As String = String.Empty
  Public Property Province As String = String.Empty
  Public Property PostalCode As String = String.Empty
  Public Property AdditionalInfo As String = String.Empty
End Class
