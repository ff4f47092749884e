''' <summary>
''' Six container classes, each holding one serial number's list of deal setup entries together with
''' a LastUpdate date. Each container derives its read-only Id by lowercasing SerialNumber, so
''' serial numbers that differ only by case share an Id. Each constructor creates an empty list, and
''' each nested entry class starts with Inactive set to False. The classes hold data only and make
''' no calls to one another.
''' </summary>
Public Class DealProtectionSetups
    Public Sub New()
        ' The list is created here so a new instance can take Add calls at once; the public setter
        ' can still replace it with Nothing.
        Setup = New List(Of DealProtectionSetups.ProtectionSetup)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            ' Lowercasing makes "AB12" and "ab12" share one Id. It is Nothing when SerialNumber is
            ' Nothing.
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property Setup As List(Of DealProtectionSetups.ProtectionSetup)
    Public Property LastUpdate As Date
    Public Class ProtectionSetup
        Public Sub New()
            Inactive = False
        End Sub
        Public Property Name As String
        Public Property Provider As String
        Public Property Description As String
        Public Property Code As String
        ''' <summary>
        ''' Price and Cost are Decimal, so sums of amounts such as 19.99 + 0.01 give exactly 20.00
        ''' with no binary rounding.
        ''' </summary>
        Public Property Price As Decimal
        Public Property Cost As Decimal
        Public Property Inactive As Boolean
    End Class
End Class

Public Class DealSaleTypesSetups
    Public Sub New()
        ' This list is named SaleTypesList, while the other containers use Setup or SetupList, so
        ' code that reads these classes by property name must use this name here.
        SaleTypesList = New List(Of DealSaleTypesSetups.SaleType)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            ' ToLower without an argument uses the current culture, so letters such as "I" can
            ' lower differently on machines with different culture settings; the other Id getters
            ' behave the same way.
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property SaleTypesList As List(Of DealSaleTypesSetups.SaleType)
    Public Property LastUpdate As Date
    Public Class SaleType
        Public Sub New()
            Inactive = False
        End Sub
        Public Property Name As String
        Public Property BaseType As String
        Public Property Inactive As Boolean
    End Class
End Class

Public Class DealSourceSetups
    Public Sub New()
        SetupList = New List(Of DealSourceSetups.SourceSetup)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property SetupList As List(Of DealSourceSetups.SourceSetup)
    Public Property LastUpdate As Date
    Public Class SourceSetup
        Public Sub New()
            Inactive = False
        End Sub
        Public Property Name As String
        Public Property Source As String
        Public Property Type As String
        Public Property Status As String
        Public Property Inactive As Boolean
    End Class
End Class

Public Class DealStatusSetups
    Public Sub New()
        SetupList = New List(Of DealStatusSetups.StatusSetup)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property SetupList As List(Of DealStatusSetups.StatusSetup)
    Public Property LastUpdate As Date
    Public Class StatusSetup
        Public Sub New()
            Inactive = False
        End Sub
        Public Property Name As String
        Public Property SystemStatus As String
        ''' <summary>
        ''' The brackets are needed because Default is a reserved word in Visual Basic.
        ''' </summary>
        Public Property [Default] As Boolean
        Public Property Inactive As Boolean
    End Class
End Class

Public Class DealTaxStructureSetups
    Public Sub New()
        SetupList = New List(Of DealTaxStructureSetups.TaxSetup)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property SetupList As List(Of DealTaxStructureSetups.TaxSetup)
    Public Property LastUpdate As Date
    Public Class TaxSetup
        Public Sub New()
            Inactive = False
        End Sub
        Public Property Name As String
        Public Property Inactive As Boolean
    End Class
End Class

Public Class DealWarrantySetups
    Public Sub New()
        SetupList = New List(Of DealWarrantySetups.WarrantySetup)()
    End Sub
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property SetupList As List(Of DealWarrantySetups.WarrantySetup)
    ''' <summary>
    ''' No constructor sets LastUpdate, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Public Property LastUpdate As Date
    Public Class WarrantySetup
        Public Sub New()
            ' A new entry starts with Inactive False; setting it True flags the entry while
            ' leaving it in SetupList.
            Inactive = False
        End Sub
        Public Property Type As String
        Public Property CompanyName As String
        Public Property CoveragePlan As String
        Public Property Description As String
        Public Property Code As String
        Public Property Price As Decimal
        Public Property Cost As Decimal
        Public Property Inactive As Boolean
    End Class
End Class
