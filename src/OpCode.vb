''' <summary>
''' Holds one operation code's pricing, estimates, price-code links and parts lines, and builds a
''' lookup key from them. Id starts with the lowercased serial number and a slash. The rest is the
''' lowercased OpCodeId when one is set, otherwise a normalized form of Code, so assigning an
''' OpCodeId changes the key.
''' </summary>
Public Class OpCode
    Public ReadOnly Property Id As String
        Get
            ' Guid.Empty counts as no OpCodeId. String.Format writes a null SerialNumber as empty
            ' text, so " Oil Change " with no serial gives "/oil_change".
            If OpCodeId <> Guid.Empty Then
                Return String.Format("{0}/{1}", SerialNumber?.ToLower, OpCodeId.ToString.ToLower)
            Else
                ' Codes that differ only in case, or in spaces versus underscores, share one
                ' key. A null Code leaves the part after "/" empty.
                Return String.Format("{0}/{1}", SerialNumber?.ToLower, Code?.Trim.Replace(" ", "_").ToLower)
            End If
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property OpCodeId As Guid
    Public Property Code As String
    Public Property Description As String
    Public Property FlatDollars As Decimal
    Public Property FlatHours As Decimal
    Public Property AllowedHours As Decimal
    Public Property LabourEstimate As Decimal
    Public Property PartsEstimate As Decimal
    Public Property SkillCode As String
    Public Property RateCode As String
    ''' <summary>
    ''' Both lists start empty rather than Nothing, so callers can add to them directly.
    ''' </summary>
    Public Property OpCodePriceCodes As New List(Of OpCodePriceCode)
    Public Property PartLines As New List(Of OpCodePartsLine)
    Public Property LastUpdate As DateTime
    Public Property IsWeb As Boolean
    Public Property WebSequence As Integer
    Public Property GMCode As String
    Public Property IsGMOpCode As Boolean
    ''' <summary>
    ''' Starts as False even though nullable, while DisplayInPulldown starts as Nothing.
    ''' </summary>
    Public Property IsDeleted As Boolean? = False
    Public Property DisplayInPulldown As Boolean?
    Public Property Category As String
    Public Property OEMCategory As String
End Class

Public Class OpCodePriceCode
    Public Property PriceCodeRef As Guid = Guid.Empty
    Public Property ShopRef As Guid = Guid.Empty
    Public Property PayType As Integer = 1
    Public Property IsDefault As Boolean = False
End Class
Public Class OpCodePartsLine
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
End Class
