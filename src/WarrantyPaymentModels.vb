''' <summary>
''' Warranty payment model
''' </summary>
Public Class WarrantyPayment
    ' Composite key: SerialNumber/PaymentNumber (lowercase)
    Public ReadOnly Property Id As String
        Get
            ' Both SerialNumber and PaymentNumber must be set before Id is read, or its part
            ' is empty. Casing is folded, so "ABC" and "P1" give "abc/p1", the same key as
            ' "abc"/"p1".
            Return SerialNumber?.ToLower() & "/" & PaymentNumber?.ToLower()
        End Get
    End Property

    Public Property SerialNumber As String
    ''' <summary>
    ''' The constructor fills this list, so a new payment starts with an empty list rather than
    ''' Nothing. Callers can add lines without a null check unless the property is later set to
    ''' Nothing.
    ''' </summary>
    Public Property WarrantyPaymentLines As List(Of WarrantyPaymentLine)
    Public Property PaymentNumber As String
    Public Property PaymentDate As Date

    Public Sub New()
        WarrantyPaymentLines = New List(Of WarrantyPaymentLine)()
    End Sub
End Class

''' <summary>
''' Warranty payment line model
''' </summary>
Public Class WarrantyPaymentLine
    Public Property ControlNumber As String
    Public Property Amount As Decimal
    Public Property Comments As String

    Public Sub New()
    End Sub
End Class

''' <summary>
''' Warranty claim part line model
''' </summary>
Public Class WarrantyPartLine
    Public Property Id As Guid
    Public Property PartRef As Guid
    ''' <summary>
    ''' Part Id
    ''' </summary>
    Public Property PartNo As String

    Public Property PartDescription As String
    Public Property PartQty As Decimal

    ''' <summary>
    ''' Part Cost
    ''' </summary>
    Public Property PartCost As Decimal

    Public Property PartOriginalPrice As Decimal
    Public Property SerialNumber As String
    Public Property CausalPart As Boolean
    Public Property PartSource As String
    Public Property UOM As String
    Public Property ConditionCode As String
    ''' <summary>
    ''' PartTotal
    ''' </summary>
    Public Property PartTotal As Decimal
    Public Property Discount As Decimal
    Public Property ActionCode As String
    Public Property ExtendedAmount As Decimal
    Public Property CoreAmount As Decimal
    Public Property Prefix As String
    Public Property Suffix As String
    Public Property IsManufacturerPart As Boolean
    Public Property SequenceNo As Integer
    Public Property PartManufacturer As String
    Public Property MarkupPercentage As Decimal
End Class

''' <summary>
''' Warranty claim labour line model
''' </summary>
Public Class WarrantyLabourLine
    Public Property Id As Guid
    Public Property OpCode As String
    Public Property ActionCode As String
    Public Property ActualHours As Decimal
    Public Property FlatHours As Decimal
    Public Property TechNo As String
    Public Property IsCausal As Boolean
    Public Property NarrativeType As String
    Public Property Narrative As String
    Public Property Sublet As Guid
    Public Property Discount As Decimal
    Public Property TotalAmount As Decimal
    Public Property Quantity As Integer
    Public Property InvoiceNo As String
    Public Property SequenceNo As Integer


    Public Property IsSublet As Boolean
    Public Property ManufacturerCustomFlag As Boolean
    ''' <summary>
    ''' This string defaults to an empty string, while the other string properties in this class
    ''' start as Nothing.
    ''' </summary>
    Public Property TechManufacturerNo As String = ""

End Class

''' <summary>
''' Warranty claim component line model
''' </summary>
Public Class WarrantyComponentLine
    Public Property Id As Guid
    Public Property JobRef As Guid
    ''' <summary>
    ''' These string defaults mean a new component line reads as empty text rather than Nothing. The
    ''' numeric properties without an initializer still start at zero, as value types do.
    ''' </summary>
    Public Property Code As String = ""
    Public Property Description As String = ""
    Public Property ServiceCode As String = ""
    Public Property Hours As Decimal = 0
    Public Property ActionCode As String = ""
    Public Property Discount As Decimal = 0
    Public Property InvoiceNumber As String = ""
    Public Property SequenceNo As Integer
    Public Property Cost As Decimal
    Public Property Days As Integer
    Public Property Amount As Decimal
End Class

''' <summary>
''' A string-keyed property bag whose default indexer is forgiving. Reading a missing key gives
''' Nothing instead of throwing KeyNotFoundException, and writing either adds or overwrites. Keys
''' use the default comparer, so they are case-sensitive: "Color" and "color" are separate entries,
''' unlike the lowercased WarrantyPayment.Id.
''' </summary>
Public Class ExtendedPropertyCollection
    Inherits Dictionary(Of String, Object)

    ''' <summary>
    ''' The base constructor is called with no comparer, which is what makes key lookups exact and
    ''' case-sensitive.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ' indexer 
    Default Public Overloads Property Value(ByVal key As String) As Object
        Get
            ' A Nothing key makes ContainsKey throw ArgumentNullException, so both the getter and
            ' the setter reject it.
            If ContainsKey(key) Then
                Return MyBase.Item(key)
            End If

            ' A missing key and a key stored with the value Nothing both read back as Nothing. Use
            ' ContainsKey to tell them apart.
            Return Nothing

        End Get
        Set(ByVal Value As Object)
            ' The setter checks first so that a new key goes through Add and an existing key is
            ' overwritten. Assigning twice to "x" leaves one entry holding the second value.
            If Not ContainsKey(key) Then
                Me.Add(key, Value)
            Else
                MyBase.Item(key) = Value
            End If

        End Set
    End Property

End Class
