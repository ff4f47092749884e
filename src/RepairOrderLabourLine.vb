''' <summary>
''' Holds one labour line's operation, sold and actual hours, price, cost, two taxes and discount.
''' Staff are identified by Guid references, while the older string CSR and Tech fields are marked
''' obsolete and point to those references.
''' </summary>
Public Class RepairOrderLabourLine
    ''' <summary>
    ''' Starts the numeric id at zero and both staff references at Guid.Empty, so an unassigned CSR
    ''' or technician reads as the empty Guid.
    ''' </summary>
    Public Sub New()
        RepairOrderLabourLineId = 0
        CSRRef = Guid.Empty
        TechRef = Guid.Empty
    End Sub

    Public Property RepairOrderLabourLineRef As Guid
    Public Property RepairOrderLabourLineId As Integer
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")> Public Property CSR As String
    Public Property CSRRef As Guid
    Public Property OpCode As String
    Public Property OpDescription As String
    <Obsolete("This field is being deprecated. Please use the new internal id 'TechRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")> Public Property Tech As String
    Public Property TechRef As Guid
    ''' <summary>
    ''' ActualHours and SoldHours are stored separately and nothing here ties one to the other.
    ''' </summary>
    Public Property ActualHours As Decimal
    Public Property SoldHours As Decimal
    Public Property PriceCode As String
    Public Property Price As Decimal
    Public Property Cost As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    Public Property Discount As Decimal
    Public Property PriceCodeType As Integer
    Public Property PriceOverride As String
    Public Property GMItemId As String
    Public Property GMOPCode As String
End Class
