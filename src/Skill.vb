Public Class Skill
    ''' <summary>
    ''' Same "serial/guid" key shape as Shop.Id. Lowercasing makes the key the same whatever
    ''' case SerialNumber arrives in. A Nothing SerialNumber leaves "/" first.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower & "/" & Me.SkillId.ToString.ToLower
        End Get
    End Property
    Public Property SkillId As Guid

    Public Property SerialNumber As String

    Public Property DivisionRef As Integer

    Public Property SequenceNumber As String

    Public Property SkillCode As String

    Public Property Description As String

    Public Property SalesType As String

    Public Property Labour As Decimal

    Public Property Parts As Decimal

    Public Property TimeAllowed As Decimal

    Public Property AverageTime As Decimal

    Public Property AutoComplete As Boolean

    Public Property EnableDefaultNotes As Boolean

    Public Property OverrideSecondary As Boolean

    Public Property OverrideMin As Integer

    Public Property Weight As Integer

    Public Property IsInactive As Boolean

    Public Property LastUpdate As Date
End Class
