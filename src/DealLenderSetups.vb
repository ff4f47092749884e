''' <summary>
''' Holds one dealer's lender setups under an Id that is the dealer's SerialNumber in lower case.
''' SetupList starts as an empty list, so entries can be added without creating it first. Each
''' LenderSetup carries a lender's address along with its reserve, factor and first-payment values,
''' and the numeric ones start at zero.
''' </summary>
Public Class DealLenderSetups

    ''' <summary>
    ''' Unique dealer's identifier
    ''' </summary>
    ''' <value>Dealer's serial number in lower case</value>
    ''' <returns>Dealer's serial number in lower case</returns>
    Public ReadOnly Property Id As String
        Get
            ' Nothing until SerialNumber is set.
            Return SerialNumber?.ToLower()
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property SetupList As List(Of LenderSetup) = New List(Of LenderSetup)()
    ''' <summary>
    ''' LastUpdate holds Date.MinValue until it is assigned, because Date is a value type.
    ''' </summary>
    Public Property LastUpdate As Date

    Public Class LenderSetup
        Public Property Name As String
        Public Property Code As String
        Public Property Address As String
        Public Property City As String
        Public Property Province As String
        Public Property Postal As String
        Public Property Inactive As Boolean = False
        Public Property ReserveType As String = ""
        Public Property ReserveFlatAmount As Decimal = 0D
        Public Property Factor As Decimal = 0D
        Public Property DaysTo1stPayment As Integer = 0
        Public Property DefaultCalculation As String = ""
        Public Property ReserveBaseRate As Decimal = 0D
        Public Property ReserveMidRate As Decimal = 0D
        Public Property ReserveFactor As Decimal = 0D
    End Class

End Class
