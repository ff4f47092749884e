' Models a vehicle sales prospect, keyed by serial number and ProspectId. It holds open and close
' dates, status fields, vehicle criteria and the employees assigned, each with a role. Id is
' rebuilt on each read.
Imports ServiceStack

Public Class Prospect

    'Primary Keys
    Public ReadOnly Property Id As String
        Get
            ' Unlike the parts models, SerialNumber has no default, so Id starts with "/" until it is
            ' set.
            Return $"{SerialNumber?.ToLower()}/{ProspectId.ToString().ToLower()}"
        End Get
    End Property

    Public Property ProspectId As Guid

    Public Property SerialNumber As String

    Public Property DateOpened As DateTime

    ''' <summary>
    ''' Nullable, unlike DateOpened, so a prospect can have no close date.
    ''' </summary>
    Public Property DateClosed As DateTime?

    Public Property ContactRef As Guid

    Public Property UserRoles As New List(Of ProspectUserRole)

    Public Property ProspectStatus As String

    Public Property ProspectType As String

    Public Property ProspectSource As String

    Public Property VehicleType As String

    Public Property VehicleYearFrom As String

    Public Property VehicleYearTo As String

    Public Property VehicleModelNumber As String

    Public Property VehicleMake As String

    Public Property VehicleModel As String

    Public Property VehicleTrim As String

    Public Property LastUpdate As DateTime

    Public Property ProspectState As String

    ''' <summary>
    ''' Set to the UTC time at construction, so a new instance never starts at DateTime's minimum.
    ''' LastUpdate has no such default.
    ''' </summary>
    Public Property LastEventDate As DateTime = DateTime.UtcNow

    ''' <summary>
    ''' Defaults to Guid.Empty, and nothing in this class keeps it in step with UserRoles.
    ''' </summary>
    <Obsolete("Please use Prospect.UserRoles")>
    Public Property EmployeeRef As Guid = Guid.Empty

End Class

Public Class ProspectUserRole
    Public Property EmployeeRef As Guid

    Public Property Name As String = ""

    Public Property Role As String = ""

End Class
