''' <summary>
''' Plain data types for ledger accounts and journal postings, where a posting holds a list of lines
''' and each line names an account by string and carries an amount. Account builds a lowercase key
''' from its serial number and code. The constructors fill in defaults so that this key and the
''' dates can be used as soon as an object is created.
''' </summary>
Public Class Account

    Public Sub New()

        ' Empty strings instead of Nothing keep Id from throwing on ToLower and Trim before these
        ' properties are set.
        SerialNumber = String.Empty
        Code = String.Empty
        Description = String.Empty
        ControlType = String.Empty
        AccountType = String.Empty
        Department = String.Empty
        Inactive = False

    End Sub

    Public ReadOnly Property Id() As String
        Get
            ' A SerialNumber of "AB12" and a Code of " 40 10 " give "ab12/40_10", because Code is
            ' trimmed, its inner spaces become underscores and both parts are lowercased.
            Return SerialNumber.ToLower & "/" & Code.Trim.Replace(" ", "_").ToLower
        End Get
    End Property
    Public Property SerialNumber() As String
    Public Property Code() As String
    Public Property Description() As String
    Public Property ControlType() As String
    Public Property AccountType() As String
    Public Property Department() As String
    Public Property Inactive() As Boolean
    Public Property LastUpdate() As Date

End Class

Public Class AccountingPosting

    Public Sub New()

        TransactionDate = Date.UtcNow

    End Sub

    Public Property Reference() As String
    Public Property JournalCode() As String
    Public Property TransactionDate() As Date
    Public Property Description() As String
    Public Property AdditionalInfo() As String
    Public Property Source() As String
    Public Property Lines() As List(Of PostingLine)

End Class

Public Class PostingLine

    Public Sub New()

        InvoiceDate = Date.UtcNow

    End Sub

    Public Property Account() As String
    Public Property ControlNumber() As String
    Public Property Amount() As Decimal
    Public Property Comment() As String
    Public Property AdditionalInfo() As String
    Public Property InvoiceNumber() As String
    Public Property InvoiceDate() As Date

End Class
