' Declares the request and response message classes for a ServiceStack service. Each request class
' implements IReturn(Of T) to name the response type a typed client gets back: Confirmation for
' CreditProcess, DealerSave and DealerUpload, and a dedicated response class for DealerGet and
' DealContactVehicleGet. The classes hold data only, with no shared state, and CreditProcess,
' DealerSave and DealerUpload are marked Restrict with EndpointAttributes.None.
Imports ServiceStack.ServiceHost

''' <summary>
''' A Service Specific to HLESubmit functions for creditProcess
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class CreditProcess
    Implements IReturn(Of Confirmation)

    Public Property TargetEndpoint As String = String.Empty

    Public Sub New()
    End Sub

    ''' <summary>
    ''' These nested objects start as new instances, so a caller can set their fields without
    ''' checking for Nothing. Vehicle and Trade share a type but are separate instances.
    ''' </summary>
    Public Property DealInfo As Deal = New Deal
    Public Property Buyer As Contact = New Contact
    Public Property CoBuyer As Contact = New Contact
    Public Property DealerInfo As Dealer = New Dealer
    Public Property Vehicle As New Vehicle
    Public Property Trade As New Vehicle

    Public Property RequestType As String ' new/update
    Public Property ApplicationNumber As String 'in case of update

    'EXPERIAN 1

    Public Property HousingStatus As String
    Public Property EmploymentStatus As String
    Public Property MortgageOrRent As Integer  ' 1=mortgage
    Public Property TotalMonthsAddress As Integer
    Public Property EmployedBy As String
    Public Property EmployerPhoneNumber As String
    Public Property EmployerStartDate As Date?

    Public Property TotalMonthsEmployed As Integer
    Public Property Occupation As String
    Public Property Income As String
    Public Property IncomeType As String
    Public Property SSN As String

    ''' <summary>
    ''' The CoBuyer properties repeat the buyer properties above one for one, with the same types.
    ''' </summary>
    Public Property CoBuyerHousingStatus As String
    Public Property CoBuyerEmploymentStatus As String
    Public Property CoBuyerMortgageOrRent As Integer  ' 1=mortgage
    Public Property CoBuyerTotalMonthsAddress As Integer
    Public Property CoBuyerEmployedBy As String
    Public Property CoBuyerEmployerPhoneNumber As String
    Public Property CoBuyerEmployerStartDate As Date?

    Public Property CoBuyerTotalMonthsEmployed As Integer
    Public Property CoBuyerOccupation As String
    Public Property CoBuyerIncome As String
    Public Property CoBuyerIncomeType As String
    Public Property CoBuyerSSN As String

    ''' <summary>
    ''' Unlike the objects above, this list has no initializer and stays Nothing until a caller
    ''' assigns it.
    ''' </summary>
    Public Property CreditProcessFields As List(Of CreditProcessField)

    ''' <summary>
    ''' Holds one extra key/value pair, both strings, for the credit request.
    ''' </summary>
    Public Class CreditProcessField
        Public Property Key As String
        Public Property Value As String
    End Class

End Class

''' <summary>
''' Requests a single dealer by SerialNumber, and the result comes back in DealerGetResponse.Dealer.
''' </summary>
Public Class DealerGet
    Implements IReturn(Of DealerGetResponse)

    Public Sub New()
    End Sub

    Public Property SerialNumber As String
End Class
Public Class DealerGetResponse

    Public Sub New()
    End Sub

    Public Property Dealer As Dealer
End Class


<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealerSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
    End Sub

    Public Property DealerInfo As Dealer = New Dealer

End Class


<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealerUpload
    Implements IReturn(Of Confirmation)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' By default MessageId is -1 and IsAsynchronous is True.
    ''' </summary>
    Public Property MessageId As Integer = -1

    Public Property IsAsynchronous As Boolean = True

    ''' <summary>
    ''' The dealer data arrives as raw bytes here, while DealerSaves holds dealers as objects.
    ''' </summary>
    Public Property DealerInfo As Byte()

    ''' <summary>
    ''' From Omega Tool Grouping or Validations
    ''' </summary>
    Public Property SerialNumber As String = ""

    Public Property DealerSaves As List(Of Dealer) = New List(Of Dealer)

End Class

Public Class DealContactVehicleGet
    Implements IReturn(Of DealContactVehicleGetResponse)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Most criteria default to Guid.Empty or empty strings rather than Nothing. SerialNumber has
    ''' no default here, unlike in DealerUpload.
    ''' </summary>
    Public Property ContactRef As Guid = Guid.Empty

    Public Property ContactLastName As String = ""

    Public Property ContactFirstName As String = ""

    Public Property ContactPhone As String = ""

    Public Property ContactEmailAddress As String = ""

    Public Property ContactDriversLicense As String = ""

    Public Property VehicleRef As Guid = Guid.Empty

    Public Property VehicleVIN As String = ""

    ''' <summary>
    ''' From Omega Tool Grouping or Validations
    ''' </summary>
    Public Property SerialNumber As String

    Public Property DealId As Guid = Guid.Empty

    Public Property DealKey As String = String.Empty

    Public Property DealSalesRep As Guid = Guid.Empty

    Public Property SystemStatus As String = String.Empty

    Public Property Status As String = String.Empty

    ''' <summary>
    ''' StatusList and DealStatusList have no initializer, so they are Nothing when not supplied.
    ''' </summary>
    Public Property StatusList As List(Of String)

    ''' <summary>
    ''' Nullable, so either end of the modification-date range can be left unset.
    ''' </summary>
    Public Property ModifiedSince As Date?

    Public Property ModifiedUntil As Date?

    Public Property DealStatus As String = String.Empty

    Public Property DealStatusList As List(Of String)

    Public Property FetchUnAssigned As Boolean
End Class

Public Class DealContactVehicleGetResponse

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Items has no initializer and is Nothing until it is assigned.
    ''' </summary>
    Public Property Items As List(Of DealContactVehicle)
End Class
