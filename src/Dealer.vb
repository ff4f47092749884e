Public Class Dealer

    ''' <summary>
    ''' Unique dealer's identifier
    ''' </summary>
    ''' <value>Dealer's serial number in lower case</value>
    ''' <returns>Dealer's serial number in lower case</returns>
    Public ReadOnly Property Id As String
        Get
            ' Nothing while SerialNumber is Nothing, which it is after the
            ' constructor. ToLower uses the current culture, and serials differing only in case
            ' share one Id.
            Return SerialNumber?.ToLower()
        End Get
    End Property

    ''' <summary>
    ''' Dealer's serial number
    ''' </summary>
    Public Property SerialNumber As String
    Public Property Name As String
    Public Property LegalName As String
    Public Property StreetAddress As String
    Public Property City As String
    Public Property County As String
    Public Property Province As String
    Public Property PostalCode As String
    Public Property TaxNumber As String
    Public Property RegistrationCodes As List(Of String)
    Public Property PhoneNumber As String
    Public Property FaxNumber As String

    Public Property TimeZone As String
    ''' <summary>
    ''' A Decimal here, but text in Dealership.
    ''' </summary>
    Public Property TimeZoneUTCOffset As Decimal
    Public Property SupportsDaylightSavingTime As Boolean
    Public Property DaylightSavingStarts As Date?
    Public Property DaylightSavingStartsUTC As Date?
    Public Property DaylightSavingEnds As Date?
    Public Property DayLightSavingEndsUTC As Date?

    ''' <remarks>The degenerate constructor is mandatory for all models</remarks>
    Public Sub New()
        ' Text fields start empty rather than Nothing. SerialNumber and the daylight-saving dates
        ' are left unset.
        Name = ""
        LegalName = ""
        StreetAddress = ""
        City = ""
        County = ""
        Province = ""
        PostalCode = ""
        TaxNumber = ""
        RegistrationCodes = New List(Of String)
        PhoneNumber = ""
        FaxNumber = ""
        TimeZone = ""
        TimeZoneUTCOffset = 0
        SupportsDaylightSavingTime = False
    End Sub

End Class
