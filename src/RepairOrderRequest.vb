''' <summary>
''' Describes one request on a repair order as a plain data object: who handles it, the requested
''' work, its cause and correction, estimates, and the child lines that price it. Each new instance
''' creates empty parts, labour, sublet, time punch and coupon lists, so callers can add to them
''' without a null check. Summary, by contrast, starts as Nothing. Parts lines and parts requests
''' use the same RepairOrderPartsLine type but live in separate lists. Several legacy string
''' employee ids are marked obsolete in favor of Guid references that default to Guid.Empty.
''' </summary>
Public Class RepairOrderRequest
    Public Property RepairOrderRequestRef As Guid
    Public Property RepairOrderRequestId As Integer = 0


    ''' <summary>
    ''' As on parts lines, CSR is flagged obsolete and CSRRef replaces it. Nothing here copies one
    ''' into the other.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String

    Public Property CSRRef As Guid = System.Guid.Empty
    Public Property Skill As String
    Public Property RequestCode As String
    Public Property RequestDescription As String
    Public Property Cause As String
    Public Property Correction As String
    Public Property Status As String

    ''' <summary>
    ''' Tech follows the same pattern and is replaced by TechRef.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'TechRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property Tech As String

    Public Property TechRef As Guid = System.Guid.Empty
    Public Property AllowedHours As Decimal
    Public Property EstimateLabour As Decimal
    Public Property EstimateParts As Decimal
    Public Property ComeBack As Boolean
    Public Property AddedOperation As Boolean
    ''' <summary>
    ''' Both lists hold RepairOrderPartsLine. This class does not decide which list a line belongs
    ''' in.
    ''' </summary>
    Public Property PartLines As List(Of RepairOrderPartsLine) = New List(Of RepairOrderPartsLine)
    Public Property PartRequestLines As List(Of RepairOrderPartsLine) = New List(Of RepairOrderPartsLine)

    Public Property LabourLines As List(Of RepairOrderLabourLine) = New List(Of RepairOrderLabourLine)
    Public Property SubletLines As List(Of RepairOrderSubletLine) = New List(Of RepairOrderSubletLine)
    Public Property TimePunches As List(Of RepairOrderTimePunch) = New List(Of RepairOrderTimePunch)
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned. Check it before reading its members.
    ''' </summary>
    Public Property Summary As RepairOrderSummary
    Public Property Coupons As List(Of RepairOrderDiscount) = New List(Of RepairOrderDiscount)
    Public Property PriceCode As String
    Public Property JobGoodWill As Boolean
    Public Property JobReferback As String
    Public Property ClaimNumber As String
    Public Property OriginType As String
    ''' <summary>
    ''' Set to Yes if Added operation by partner user during AWR processing
    ''' </summary>
    Public Property PartnerAddedReq As String
    ''' <summary>
    ''' Use RequestLine for normal request, LaborRate for special request with labor rate setting
    ''' </summary>
    Public Property LineType As RequestLineType = RequestLineType.RequestLine
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, like FailureCode, Reason, Severity and JobNote,
    ''' so these can be read without a null check.
    ''' </summary>
    Public Property MenuPackagePriceType As String = String.Empty
    Public Property TireStorageType As Integer = 0
    ''' <summary>
    ''' Plain Boolean that defaults to False. MarkedForDeletion below is nullable, and the class
    ''' does not relate the two.
    ''' </summary>
    Public Property IsDeleted As Boolean = False
    ''' <summary>
    ''' Set to public if want to update the multipoint inspection
    ''' </summary>
    Public Property InspectionRef As Guid

    ''' <summary>
    ''' AWRTechCSR is superseded by AWRTechCSRRef, which starts as Guid.Empty.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'AWRTechCSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property AWRTechCSR As String = String.Empty

    Public Property AWRTechCSRRef As Guid = System.Guid.Empty
    Public Property FailureCode As String = String.Empty

    ''' <summary>
    ''' Nullable(Of Boolean) has three states, so Nothing means not set and is distinct from False.
    ''' </summary>
    Public Property DisplayInWebAppointments As Nullable(Of Boolean)
    Public Property MarkedForDeletion As Nullable(Of Boolean)

    Public Property Reason As String = String.Empty
    Public Property Severity As String = String.Empty
    Public Property JobNote As String = String.Empty

End Class
