''' <summary>
''' Holds one employee's login record for a serial number: feature-access flags, credentials and
''' contact details, plus a read-only Id built from the lowercased serial number and employee GUID
''' joined by a slash, so Id changes whenever either of those two properties changes.
''' </summary>
Public Class EmployeeLogin
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" if SerialNumber is Nothing. For serial "AB12" the Id looks like
            ' "ab12/3f2504e0-4f89-11d3-9a0c-0305e82c3301".
            Return Me.SerialNumber?.ToLower() + "/" + Me.EmployeeId.ToString().ToLower()
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property EmployeeId As Guid
    Public Property IsConnectEnabled As Boolean
    Public Property IsDocSigningEnabled As Boolean
    Public Property IsVehicleLotValidationEnabled As Boolean
    Public Property IsMobileServiceArrival As Boolean
    ''' <summary>
    ''' Nullable, so this can be Nothing, which is distinct from any access level of zero.
    ''' </summary>
    Public Property MobileServiceArrivalAccess As Integer?
    Public Property IsMobilePartsAppAccess As Boolean
    Public Property IsShuttleDriver As Boolean
    Public Property Password As String
    Public Property PasswordHash As Byte()
    Public Property UserName As String
    Public Property EmailAddress As String
End Class
