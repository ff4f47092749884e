' Holds one price code's settings: which price field and factor to apply, GST and PST flags, and
' the account strings each posting uses. Id combines SerialNumber and PartPriceCodeId into one
' lowercase string key.
Imports System

Public Class PartPriceCode

    ''' <summary>
    ''' Id starts with "/" until SerialNumber is set. Both parts are
    ''' lowercased, so serial "ABC" gives "abc/" followed by the Guid in lowercase.
    ''' </summary>
    Public ReadOnly Property Id() As String
        Get
            ' Id is rebuilt on every read and is never stored, so changing SerialNumber or
            ' PartPriceCodeId changes Id at once.
            Return SerialNumber?.ToLower & "/" & PartPriceCodeId.ToString.ToLower
        End Get
    End Property

    ''' <summary>
    ''' A Nothing serial still gives an Id, because the null-conditional yields Nothing and &amp;
    ''' treats it as an empty string.
    ''' </summary>
    Public Property SerialNumber As String

    Public Property PartPriceCodeId As Guid
    Public Property Code As String
    Public Property Description As String
    Public Property PriceField As Integer
    Public Property PriceFactor As Decimal
    Public Property GSTFlag As Boolean
    Public Property PSTFlag As Boolean
    Public Property ClearingAcct As String
    Public Property SalesAcct As String
    Public Property GSTAcct As String
    Public Property PstAcct As String
    Public Property InventoryAcct As String
    Public Property CostAcct As String
    Public Property UseSource As Boolean
    Public Property PrintOriginalPriceFlag As Boolean
    Public Property ShowListPriceOverride As Boolean
    Public Property PartsPriceCode As Boolean
    Public Property ServicePriceCode As Boolean
    Public Property IsInactive As Boolean
    Public Property ExcludeWarrantyPartReturn As Boolean
    Public Property LastUpdate As Date

End Class
