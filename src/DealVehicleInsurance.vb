''' <summary>
''' Holds a deal's vehicle insurance details: agent contact, insurer, policy numbers and the
''' collision, comprehensive and liability amounts. Each text field starts as an empty string and
''' each amount as zero, so a new instance holds no Nothing values until a caller assigns one;
''' policy dates are kept as text.
''' </summary>
Public Class DealVehicleInsurance
    Public Property Agent As String = String.Empty
    Public Property Address As String = String.Empty
    Public Property City As String = String.Empty
    Public Property Province As String = String.Empty
    Public Property PostalCode As String = String.Empty
    Public Property Phone As String = String.Empty
    Public Property Fax As String = String.Empty
    Public Property InsuranceCompany As String = String.Empty
    Public Property SaleNumber As String = String.Empty
    Public Property PolicyNumber As String = String.Empty
    Public Property PolicyEffective As String = String.Empty
    Public Property PolicyExpiry As String = String.Empty
    Public Property Collision As Decimal = Decimal.Zero
    Public Property Comprehensive As Decimal = Decimal.Zero
    Public Property Liability As Decimal = Decimal.Zero
End Class
