''' <summary>
''' Holds a shop's configuration as plain data: its identity, weekly opening hours through one
''' RegularHours per day, appointment settings, and staff entries through ShopEmployee. Id is the
''' only member that does any work. It joins SerialNumber and ShopId into a lowercase key, so both
''' should be set before the key is relied on.
''' </summary>
Public Class Shop
    ''' <summary>
    ''' Key is the lowercased SerialNumber, "/", then ShopId. For example, serial "AB12" gives
    ''' "ab12/" followed by the hyphenated GUID. SerialNumber has no default, so Id starts
    ''' with "/" while it is Nothing.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower & "/" & Me.ShopId.ToString.ToLower
        End Get
    End Property

    Public Property ShopId As Guid

    Public Property SerialNumber As String

    Public Property Code As String

    Public Property ShopName As String

    Public Property ShopType As String

    ''' <summary>
    ''' None of the weekday properties is initialized, so each starts as Nothing and readers must
    ''' handle a day with no hours set.
    ''' </summary>
    Public Property Monday As RegularHours

    Public Property Tuesday As RegularHours

    Public Property Wednesday As RegularHours

    Public Property Thursday As RegularHours

    Public Property Friday As RegularHours

    Public Property Saturday As RegularHours

    Public Property Sunday As RegularHours

    Public Property LeadTime As Integer

    Public Property AppointmentSlotSize As String

    Public Property AppointmentsPerSlot As Integer

    Public Property AppointmentsPerDay As Integer

    Public Property LastAppointmentTimeOffset As Integer

    Public Property WebAppointments As Boolean

    Public Property WebAppointmentType As String

    Public Property DropOffInstructions As String

    ''' <summary>
    ''' Starts True, unlike IsDeleted and IsDefault, so a new shop has self check-in on until it is
    ''' turned off.
    ''' </summary>
    Public Property SelfCheckInEnabled As Boolean = True

    Public Property IsDeleted As Boolean = False

    Public Property IsDefault As Boolean = False

    ''' <summary>
    ''' Both lists are created with the instance, so a new Shop never holds Nothing here unless a
    ''' caller assigns it.
    ''' </summary>
    Public Property WebShopOpCodes As New List(Of Guid)

    Public Property ShopEmployees As New List(Of ShopEmployee)

    Public Property AppointmentCustomFooter As String

    Public Property AppointmentConfirmationMessage As String
End Class

Public Class RegularHours
    Public Property DayStart As String

    Public Property DayEnd As String
End Class

Public Class ShopEmployee
    Public Property EmployeeId As Guid

    Public Property MembershipType As String

    Public Property DisplayInWebAppointments As Boolean
End Class
