''' <summary>
''' Holds a sublet line's description, price code, price, cost and two tax amounts, with the CSR
''' identified by a Guid reference.
''' </summary>
Public Class RepairOrderSubletLine
    ''' <summary>
    ''' Sets the id to zero and CSRRef to Guid.Empty, meaning no CSR is assigned yet.
    ''' </summary>
    Public Sub New()
        RepairOrderSubletLineId = 0
        CSRRef = Guid.Empty
    End Sub

    Public Property RepairOrderSubletLineRef As Guid
    Public Property RepairOrderSubletLineId As Integer
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")> Public Property CSR As String
    Public Property CSRRef As Guid
    Public Property Description As String
    Public Property PriceCode As String
    Public Property Price As Decimal
    Public Property Cost As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
End Class
