' Plain data types that describe a service appointment and a booking. An Appointment owns its
' request lines in RequestLines, and each AppointmentRequest owns its parts in PartsLines, so the
' data nests three levels deep. The only computed member is Appointment.Id, built from
' SerialNumber and AppointmentId. Every other member is a settable property, some with a default
' value.
Imports ServiceStack.DataAnnotations

Public Class Appointment

    ''' <summary>
    ''' Id has no setter and no backing field and is built again on every read, so changing
    ''' SerialNumber or AppointmentId changes Id at once.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Until SerialNumber is set, Id starts with "/". For serial "DLR01"
            ' the result is "dlr01/" followed by the lowercase hyphenated Guid.
            Return SerialNumber?.ToLower() & "/" & AppointmentId.ToString().ToLower()
        End Get
    End Property

    Public Property AppointmentId As Guid
    Public Property SerialNumber As String
    Public Property AppointmentNumber As Integer
    Public Property RawAppointmentNumber As String
    Public Property Shop As String
    <Obsolete("This field is being deprecated. Please use the new internal id 'AdvisorRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property Advisor As String
    ''' <summary>
    ''' AdvisorRef defaults to Guid.Empty, so an appointment with no advisor reference keeps the
    ''' empty Guid rather than Nothing. The obsolete Advisor string is a separate field and is not
    ''' linked to it.
    ''' </summary>
    Public Property AdvisorRef As Guid = Guid.Empty
    <Obsolete("This field is being deprecated. Please use the new internal id 'BookingUserRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property BookingUser As String
    Public Property BookingUserRef As Guid = Guid.Empty
    Public Property Transportation As String
    Public Property ContactRef As System.Guid
    Public Property VehicleRef As System.Guid
    Public Property MileageIn As Integer
    Public Property IsComeback As Boolean?
    Public Property IsWaiter As Boolean?
    Public Property AppointmentTime As Date
    Public Property AppointmentTimeUTC As Date?
    Public Property PickupTime As Date?
    Public Property PickupTimeUTC As Date?
    ''' <summary>
    ''' The list is created empty with each instance, so reading RequestLines on a new Appointment
    ''' returns an empty list instead of Nothing.
    ''' </summary>
    Public Property RequestLines As New List(Of AppointmentRequest)
    Public Property DateOpened As Date?
    Public Property LastUpdate As Date
    Public Property Status As String
    Public Property Notes As String
    Public Property Source As String
    Public Property PendingRequest As Boolean
    Public Property CheckedIn As Boolean
    Public Property Confirmed As Boolean
    ''' <summary>
    ''' These three strings start as empty strings, not Nothing, unlike Status, Notes and the other
    ''' string properties.
    ''' </summary>
    Public Property LeadRef As String = ""
    Public Property NotifyType As String = ""
    Public Property Tag As String = String.Empty
    ''' <summary>
    ''' When no time is assigned, this defaults to DateTimeOffset.MinValue, the earliest value the
    ''' type can hold.
    ''' </summary>
    Public Property FirstApptTimeAvailable As DateTimeOffset = DateTimeOffset.MinValue
    Public Property AlternateStartAddress As AlternateAddress = Nothing
    Public Property AlternateEndAddress As AlternateAddress = Nothing
    Public Property OEMWorkitemFields As New List(Of OEMWorkitemField)

End Class

Public Class AppointmentRequest

    Public Property AppointmentRequestRef As Guid
    ''' <summary>
    ''' This defaults to -1 rather than 0 until a value is assigned, while AppointmentRequestRef has
    ''' no initialiser and starts as Guid.Empty.
    ''' </summary>
    Public Property AppointmentRequestId As Integer = -1
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String
    Public Property CSRRef As Guid = Guid.Empty
    Public Property Skill As String
    Public Property RequestCode As String
    Public Property RequestDescription As String
    Public Property AllowedHours As Decimal
    Public Property EstimateLabour As Decimal
    Public Property EstimateParts As Decimal
    Public Property PartsLines As New List(Of AppointmentPartsLine)
    Public Property LabourOpDescription As String
    Public Property PayType As String
    <Obsolete("This field is being deprecated. Please use the new internal id 'TechRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property Tech As String
    Public Property TechRef As Guid = Guid.Empty
    Public Property Status As String = String.Empty
    ''' <summary>
    ''' New request lines are RequestLineType.RequestLine unless set otherwise.
    ''' </summary>
    Public Property LineType As RequestLineType = RequestLineType.RequestLine

End Class

Public Class AppointmentPartsLine

    Public Property AppointmentPartsLineRef As Guid
    ''' <summary>
    ''' This defaults to -1, like AppointmentRequestId, and CSRRef likewise defaults to Guid.Empty.
    ''' </summary>
    Public Property AppointmentPartsLineId As Integer = -1
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String
    Public Property CSRRef As Guid = Guid.Empty
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
    Public Property Shipped As Decimal
    Public Property Ordered As Decimal
    Public Property PriceCode As String
    Public Property Cost As Decimal
    Public Property UnitPrice As Decimal
    Public Property ExtendedPrice As Decimal
    Public Property NoHistory As Boolean?
    Public Property IsPartsKit As Boolean
    Public Property PartsKitName As String
    Public Property BIN As String
    Public Property IsTransferred As Boolean?

End Class


Public Class AppointmentBooking
    Public Property SlotSize As Integer
    ''' <summary>
    ''' Slots is not initialised, so it is Nothing on a new AppointmentBooking until a list is
    ''' assigned, unlike the lists on Appointment and AppointmentRequest.
    ''' </summary>
    Public Property Slots As List(Of Date)

End Class


''' <summary>
''' The class has no members, so an instance carries no data.
''' </summary>
Public Class Attachment


End Class
