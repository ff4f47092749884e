''' <summary>
''' Describes a warranty contract with coverage, pricing, deductible and term; start and expiration
''' are each tracked as a date string and as a mileage.
''' </summary>
Public Class VehicleWarranty
    Public Property Type As String = ""
    Public Property CompanyName As String = ""
    Public Property CoveragePlan As String = ""
    Public Property Description As String = ""
    Public Property Price As Decimal = 0
    Public Property Cost As Decimal = 0
    Public Property Term As String = ""
    Public Property Deductible As Decimal = 0
    ''' <summary>
    ''' Unlike the other text fields, PolicyNumber defaults to "0" rather than an empty string.
    ''' </summary>
    Public Property PolicyNumber As String = "0"
    Public Property StartDate As String = ""
    Public Property StartMileage As Integer = 0
    Public Property ExpirationDate As String = ""
    Public Property ExpirationMileage As Integer = 0
End Class
