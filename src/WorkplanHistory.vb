''' <summary>
''' Holds one history entry for an item: its Guid, an optional date, action, summary, details,
''' status, an optional source Guid and an integer ItemType, each a plain field-backed property with
''' no checks. Date and SourceRef are nullable, so Nothing marks an absent value, while ItemID and
''' ItemType fall back to Guid.Empty and 0. The Date property is bracketed in its declaration
''' because Date is a Visual Basic keyword. Unlike the other classes, it defines no Id.
''' </summary>
Public Class WorkplanHistory
    Private _ItemID As Guid
    Public Property ItemID As Guid
        Get
            Return _ItemID
        End Get
        Set(value As Guid)
            _ItemID = value
        End Set
    End Property

    Private _Date As Date?
    Public Property [Date] As Date?
        Get
            Return _Date
        End Get
        Set(value As Date?)
            _Date = value
        End Set
    End Property

    Private _Action As String
    Public Property Action As String
        Get
            Return _Action
        End Get
        Set(value As String)
            _Action = value
        End Set
    End Property

    Private _Details As String
    Public Property Details As String
        Get
            Return _Details
        End Get
        Set(value As String)
            _Details = value
        End Set
    End Property

    Private _Summary As String
    Public Property Summary As String
        Get
            Return _Summary
        End Get
        Set(value As String)
            _Summary = value
        End Set
    End Property

    Private _Status As String
    Public Property Status As String
        Get
            Return _Status
        End Get
        Set(value As String)
            _Status = value
        End Set
    End Property

    Private _SourceRef As Guid?
    Public Property SourceRef As Guid?
        Get
            Return _SourceRef
        End Get
        Set(value As Guid?)
            _SourceRef = value
        End Set
    End Property

    Private _ItemType As Integer
    Public Property ItemType As Integer
        Get
            Return _ItemType
        End Get
        Set(value As Integer)
            _ItemType = value
        End Set
    End Property
End Class
