''' <summary>
''' Holds the data of one warranty claim job: codes, free-text comments, fleet, carrier, damage and
''' rental details, and five lists of line items along with stored totals and participation values.
''' It has no methods, so callers fill and read the properties directly, and nothing here computes,
''' links or validates any value. Most strings start as empty text and each list starts empty, so
''' readers can iterate or concatenate without null checks.
''' </summary>
Public Class WarrantyJob
    Public Property Id As Guid
    Public Property TechNo As String = ""
    Public Property CustConcernCode As String = ""
    Public Property CustomerComments As String = ""
    Public Property TechnicianComments As String = ""
    Public Property AppealReasonCode As String = ""
    Public Property AppealComments As String = ""
    Public Property FleetCompanyName As String = ""
    Public Property FleetPONo As String = ""
    Public Property LicenseNumber As String = ""
    Public Property Discount As Integer = 0
    Public Property CarrierCode As String = ""
    Public Property CarrierDeliveryDocNo As String = ""
    ''' <summary>
    ''' This date and the other nullable dates stay Nothing until assigned, so "no date given" is
    ''' distinct from any real date.
    ''' </summary>
    Public Property ConvoyDeliveryDate As Date?
    Public Property DamageCode As String = ""
    Public Property IsFranchiseVehicle As Boolean
    Public Property ManualReviewRequired As Boolean
    Public Property FleetApprovedAmount As Decimal
    ''' <summary>
    ''' Each instance creates its own empty list through the property initializer, so two jobs never
    ''' share line collections.
    ''' </summary>
    Public Property Parts As New List(Of WarrantyPartLine)
    Public Property Labour As New List(Of WarrantyLabourLine)
    Public Property Components As New List(Of WarrantyComponentLine)
    Public Property Materials As New List(Of WarrantyMaterialLine)
    Public Property Miscellaneous As New List(Of WarrantyMiscellaneousLine)
    ''' <summary>
    ''' These totals are stored, not derived: nothing in this class sums Parts, Labour or
    ''' Miscellaneous, so whoever edits the lines must update the totals too.
    ''' </summary>
    Public Property TotalParts As Decimal
    Public Property TotalLabor As Decimal
    Public Property TotalMisc As Decimal
    Public Property TotalNetJob As Decimal
    Public Property OEMClaimNo As String = ""
    Public Property OEMClaimVersionNo As String = ""
    ''' <summary>
    ''' Each participation figure and its matching value are separate properties, and no relation
    ''' between them is computed or enforced here.
    ''' </summary>
    Public Property CustParticipation As Decimal = 0
    Public Property CustomerValue As Decimal
    Public Property DealerParticipation As Decimal = 0
    Public Property DealerValue As Decimal
    Public Property ManufacturerValue As Decimal
    Public Property InstallDate As Date?
    ''' <summary>
    ''' Unlike the strings around it, this one has no initializer, so it starts as Nothing and
    ''' readers must allow for that.
    ''' </summary>
    Public Property SalesAreaCode As String
    Public Property LicensePlateIssuance As String = ""
    Public Property FreightAmount As Decimal = 0
    Public Property CauseCode As String = ""
    Public Property CauseDescription As String = ""
    Public Property CorrectionDescription As String = ""
    Public Property SymptomCode As String = ""
    Public Property FailureCode As String = ""
    Public Property FailureCodeDescription As String = ""
    Public Property BatteryWarrantyCode As String = ""
    ''' <summary>
    ''' This date is held as text, while SparePartDate is a nullable Date, so no parsing or format
    ''' check happens here.
    ''' </summary>
    Public Property ServicePartDate As String = ""
    Public Property ServicePartMileage As Integer = 0
    Public Property ServicePartClaimNo As String = ""
    Public Property FailedPartReplaced As Boolean = False
    Public Property DriverName As String = ""
    Public Property DriverCardID As String = ""
    Public Property SpecialUseDecription As String = ""
    ''' <summary>
    ''' The opening and closing hours are independent integers, and any difference between them is
    ''' left to the caller to work out.
    ''' </summary>
    Public Property EngineOperatingHoursatOpen As Integer = 0
    Public Property EngineOperatingHoursatClose As Integer = 0
    Public Property DiagnosticsCode As String = ""
    Public Property EngineLightIndicator As Boolean = False
    Public Property PreDefinedRepairCode As String = ""
    Public Property HoldAtPreValidation As Boolean = False
    Public Property OriginalRepairOrder As String = ""
    Public Property ElapsedOdometer As Integer = 0
    Public Property CampaignOptionCode As String = ""
    Public Property DamageArea As String = ""
    Public Property DamageCondition As String = ""
    Public Property DamageSeverity As String = ""
    Public Property RelatedDamageIndicator As Boolean = False
    Public Property Reference As String = ""
    Public Property SparePartDate As Date?
    Public Property SparePartMileage As Integer = 0
    Public Property TransportationCarrier As String = ""
    Public Property RecallLaborOp As String = ""
    Public Property RentalDateOut As Date?
    Public Property RentalDateIn As Date?
    Public Property RentalInvoiceNumber As String = ""
    Public Property RentalPrice As Decimal = 0
    Public Property RentalComments As String = ""
    Public Property AddedOperation As Boolean = False
    Public Property AfterWarrantyAssistance As Boolean = False
End Class

Public Class WarrantyMaterialLine
End Class

Public Class WarrantyMiscellaneousLine
End Class
