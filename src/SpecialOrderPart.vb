''' <summary>
''' Records one special-order part against a reference, keyed like Shop by the lowercase
''' SerialNumber, "/", and then ReferenceId. Its string fields start empty rather than Nothing. The
''' three date fields are nullable, so an order, receipt or notification date that was never set
''' stays Nothing.
''' </summary>
Public Class SpecialOrderPart
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower & "/" & Me.ReferenceId.ToString.ToLower
        End Get
    End Property

    Public Property ReferenceId As Guid

    Public Property SerialNumber As String

    Public Property PartNumber As String = String.Empty

    Public Property ContactRef As Guid = Guid.Empty

    Public Property ReferenceType As String = String.Empty

    Public Property ReferenceNumber As String = String.Empty

    Public Property QuantityOrdered As Decimal

    Public Property QuantityReceived As Decimal

    Public Property DateOrdered As Date?

    Public Property DateReceived As Date?

    Public Property DateNotified As Date?

    Public Property OrderNumber As String = ""

    Public Property OrderedBy As String = String.Empty

    Public Property NotifiedBy As String = String.Empty

    Public Property Price As Decimal

    Public Property Notes As String = String.Empty

    Public Property LastUpdate As Date
End Class
