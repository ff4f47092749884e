' Holds one employee's account, contact, role and pay settings as a property bag, with Id rebuilt
' on each read from SerialNumber and EmployeeId. DealershipPhoneNumbers starts as an empty list,
' while other reference properties stay Nothing until assigned.
Imports System
Imports ServiceStack.DataAnnotations
Imports System.Collections.Generic

Public Class Employee

    ''' <summary>
    ''' Id has no setter or backing field, so it follows later changes to SerialNumber or
    ''' EmployeeId; setting SerialNumber after EmployeeId still gives the full serial/guid form.
    ''' </summary>
    <Compute>
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" when SerialNumber is Nothing. Serial "AB12" gives
            ' "ab12/" plus the 36-character lowercase Guid, so the same serial in any casing
            ' yields the same Id.
            Return SerialNumber?.ToLower() + "/" + EmployeeId.ToString().ToLower()
        End Get
    End Property

    Public Property EmployeeId As Guid

    Public Property SerialNumber As String

    Public Property UserName As String

    Public Property Password As String

    Public Property PasswordHash As Byte()

    Public Property FirstName As String

    Public Property LastName As String

    Public Property EmailAddress As String

    Public Property Sales As Boolean

    Public Property SalesmanNumber As String

    Public Property SalesRole As String

    Public Property BDC As Boolean

    Public Property PartsAdvisor As Boolean

    Public Property ServiceAdvisor As Boolean

    Public Property FixedOps As Boolean

    Public Property FixedOpsEmployeeNumber As String

    Public Property FixedOpsRole As String

    Public Property Technician As Boolean

    Public Property TechnicianNumber As String

    Public Property ManufacturerID As String

    ''' <summary>
    ''' Nothing until assigned, so check it before indexing; the class does not keep it in step with
    ''' ManufacturerID.
    ''' </summary>
    Public Property ManufacturerIDs As Dictionary(Of String, String)

    Public Property DefaultShop As String

    ''' <summary>
    ''' Not nullable, so an unset value reads as DateTime.MinValue, not Nothing.
    ''' </summary>
    Public Property LastUpdate As DateTime

    Public Property Phone As String

    Public Property PhoneExtension As String
    ''' <summary>
    ''' Database baseretFunktion. Skal være samme tekst som i firmahjemmeside i feltet Occupation
    ''' </summary>

    Public Property Occupation As String
    ''' <summary>
    ''' Signatur
    ''' </summary>

    Public Property Signature As String
    ''' <summary>
    ''' Navn der bliver vist i program
    ''' </summary>

    Public Property DisplayName As String

    Public Property CellPhone As String

    Public Property CallTrakPin As String


    Public Property APSUserId As String

    ''' <summary>
    ''' Nothing means never set, which differs from an explicit False; the same holds for the other
    ''' Boolean? flags below.
    ''' </summary>
    Public Property IsInactive As Boolean?

    Public Property IsConnectEnabled As Boolean?

    Public Property IsDocSigningEnabled As Boolean?

    Public Property IsShuttleDriver As Boolean?

    Public Property IsMobileServiceArrival As Boolean?
    ''' <summary>
    ''' 0=no access,1=all customers, 2=pre-checklist, 3=prospective leads
    ''' </summary>

    Public Property MobileServiceArrivalAccess As Integer?

    ''' <summary>
    ''' A plain Boolean, unlike its neighbours, so it reads False when never set.
    ''' </summary>
    Public Property IsMobilePartsAppAccess As Boolean

    Public Property IsVehicleLotValidationEnabled As Boolean?

    Public Property WebAppointmentsDisplayAsAdvisor As Boolean?

    ''' <summary>
    ''' Created with each instance, so callers can Add without a null check.
    ''' </summary>
    Public Property DealershipPhoneNumbers As New List(Of DealershipPhoneNumber)

    Public Property StartDate As DateTime?

    Public Property EmergencyContactFirstName As String

    Public Property EmergencyContactLastName As String

    Public Property EmergencyContactRelationship As String

    Public Property EmergencyContactPhone As String

    Public Property EmergencyContactAlternatePhone As String

    Public Property ExternalId As String

    ''' <summary>
    ''' All three rates read 0 when unset, and nothing checks RateType against them.
    ''' </summary>
    Public Property Rate As Decimal

    Public Property WarrantyRate As Decimal

    Public Property InternalRate As Decimal

    Public Property RateType As String

End Class

Public Class DealershipPhoneNumber
End Class
