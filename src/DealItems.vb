''' <summary>
''' Plain data holders for the items attached to a deal, with no behavior beyond property defaults.
''' Strings start empty, amounts start at zero and nullable flags start as Nothing. Several classes
''' keep a money figure's upfront and capitalized parts beside its total, and nothing in the code
''' links them.
''' </summary>
Public Class DealAccessory
  Public Sub New()

  End Sub

  Public Property Code As String = ""
  Public Property Description As String = ""
  Public Property Price As Decimal = 0D
  Public Property Cost As Decimal = 0D
  Public Property Residual As Decimal = 0D
  Public Property MaxResidual As Decimal = 0D
  ''' <summary>
  ''' Nullable, so Nothing marks an unset choice apart from an explicit False.
  ''' </summary>
  Public Property Capitalized As Boolean?
  Public Property GrossType As Integer = -1
End Class

Public Class DealWarranty
  Public Sub New()

  End Sub

  Public Property Code As String = ""
  Public Property Type As String = ""
  Public Property OEMType As String = ""
  Public Property OEMProductType As String = ""
  Public Property CompanyName As String = ""
  Public Property CoveragePlan As String = ""
  Public Property Description As String = ""
  Public Property Price As Decimal = 0D
  Public Property Cost As Decimal = 0D
  Public Property Term As Integer = 0
  Public Property Deductible As Decimal = 0D
  ''' <summary>
  ''' Starts as the string "0", not empty as in DealInsurance, so a check for an unset policy number
  ''' must allow for both.
  ''' </summary>
  Public Property PolicyNumber As String = "0"
  Public Property Mileage As Integer = 0
  ''' <summary>
  ''' The brackets escape the Date keyword so it can be used as a property name.
  ''' </summary>
  Public Property [Date] As Date?
  Public Property Expiry As Date?
  Public Property Residual As Decimal = 0D
  Public Property IsCapitalized As Boolean?
End Class

Public Class DealProtection
  Public Sub New()

  End Sub

  Public Property Name As String = ""
  Public Property Price As Decimal = 0D
  Public Property Cost As Decimal = 0D
  ''' <summary>
  ''' Marked obsolete with a warning rather than an error. It defaults to True while IsCapitalized
  ''' starts as Nothing, and neither property updates the other.
  ''' </summary>
  <Obsolete("Please use IsCapitalized instead", False)>
  Public Property Capitalized As Boolean = True
  Public Property IsCapitalized As Boolean?
  Public Property Provider As String = ""
  Public Property TermMonths As Integer = 0
  Public Property Residual As Decimal = 0D
  Public Property OEMType As String = ""
  Public Property OEMProductType As String = ""
  Public Property StartDate As Date?
  Public Property ExpiryDate As Date?
End Class

Public Class DealInsurance
  Public Sub New()

  End Sub

  Public Property Code As String = ""
  Public Property Description As String = ""
  Public Property Coverage As String = ""
  Public Property NumberOfPayments As Integer = 0
  Public Property Premium As Decimal = 0D
  Public Property Cost As Decimal = 0D
  Public Property PolicyNumber As String = ""
  Public Property RetroDays As String = ""
  Public Property Provider As String = ""
End Class

Public Class DealRebate
  Public Sub New()

  End Sub

  Public Property Code As String = ""
  Public Property Description As String = ""
  Public Property Amount As Decimal = 0D
  Public Property CertificateNumber As String = ""
  ''' <summary>
  ''' Cased UpFrontAmount here but UpfrontAmount in DealAllowance, which matters to any name-based
  ''' mapping that compares case.
  ''' </summary>
  Public Property UpFrontAmount As Decimal = 0D
  Public Property CapitalizedAmount As Decimal = 0D
End Class

Public Class DealAllowance
  Public Sub New()

  End Sub

  Public Property Code As String = ""
  Public Property Description As String = ""
  Public Property Amount As Decimal = 0D
  Public Property CapitalizedAmount As Decimal = 0D
  Public Property UpfrontAmount As Decimal = 0D
  Public Property CertificateNumber As String = ""
End Class

Public Class DealVehicleAdjustment
  Public Sub New()

  End Sub

  Public Property Description As String = ""
  Public Property Amount As Decimal = 0D
  Public Property Upfront As Decimal = 0D
  Public Property Capitalized As Decimal = 0D
  ''' <summary>
  ''' The nested enum is reached from outside as DealVehicleAdjustment.VehicleAdjustmentTypes. Price
  ''' is its first member with value 0, which matches this default.
  ''' </summary>
  Public Property AdjustmentType As VehicleAdjustmentTypes = VehicleAdjustmentTypes.Price

  Public Enum VehicleAdjustmentTypes
    Price
    Gross
  End Enum
End Class

Public Class DealTrade
  Public Sub New()

  End Sub

  ''' <summary>
  ''' Guid is a structure, so an unset reference reads as Guid.Empty rather than Nothing.
  ''' </summary>
  Public Property VehicleRef As Guid
  Public Property VIN As String = ""
  Public Property Allowance As Decimal = 0D
  Public Property Lien As Decimal = 0D
  Public Property Capitalized As Decimal = 0D
  Public Property Upfront As Decimal = 0D
  Public Property ActualCashValue As Decimal = 0D
  Public Property Odometer As Decimal = 0D
  ''' <summary>
  ''' Has no initializer, so it stays Nothing until assigned, and callers must check it before
  ''' reading its members.
  ''' </summary>
  Public Property LienHolder As LienHolderInfo
  Public Property OwnershipType As String = String.Empty
  Public Property HasMaxTradeCredit As Boolean = False
End Class

''' <summary>
''' Declares no members and holds no data of its own.
''' </summary>
Public Class LienHolderInfo
End Class
