''' <summary>
''' Implements snapshots of dealership_* tables
''' </summary>
Public Class Dealership

    ''' <summary>
    ''' ID is set on its own and is not derived from SerialNumber as Dealer.Id is, so nothing keeps
    ''' the two in step.
    ''' </summary>
    Public Property ID As String
    Public Property SerialNumber As String
    Public Property Name As String
    Public Property LegalName As String
    Public Property StreetAddress As String
    Public Property City As String
    Public Property Province As String
    Public Property PostalCode As String
    Public Property County As String
    Public Property Country As String
    ''' <summary>
    ''' RegistrationCodes is a single String here, while Dealer holds a List(Of String), so copying
    ''' between them needs a conversion.
    ''' </summary>
    Public Property RegistrationCodes As String
    Public Property PhoneNumber As String
    Public Property FaxNumber As String
    Public Property TimeZone As String
    ''' <summary>
    ''' TimeZoneUTCOffset is a String here but a Decimal in Dealer.
    ''' </summary>
    Public Property TimeZoneUTCOffset As String
    Public Property TaxNumber As String
    Public Property PartnerHubFlag As Boolean
    Public Property DivisionSales As Integer
    Public Property DivisionOps As Integer
    Public Property ContactRefs As String
    Public Property BuildVersionRelease As String
    Public Property SupportStatus As String
    Public Property InstallDate As DateTime
    ''' <summary>
    ''' LastChecked is the only nullable date, and the other DateTime properties stay at
    ''' DateTime.MinValue unless assigned, since the constructor sets nothing.
    ''' </summary>
    Public Property LastChecked As DateTime?
    Public Property LastUpdated As DateTime
    Public Property DateInserted As DateTime
    Public Property DaylightSavingTime As Boolean
    Public Property DalightSavingStarts As DateTime
    Public Property DayLightSavingEnds As DateTime
    Public Property DayLightSavingDelta As String

    ''' <remarks>The degenerate constructor is mandatory for all models</remarks>
    Public Sub New()

    End Sub

End Class
