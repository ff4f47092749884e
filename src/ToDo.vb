Public Class ToDo
    Public ReadOnly Property Id As String
        Get
            ' There is no constructor, so this starts with "/" until SerialNumber is set. Guid.ToString
            ' already yields lower-case hex.
            Return Me.SerialNumber?.ToLower & "/" & Me.ToDoId.ToString
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property ToDoId As Guid
    Public Property ParentRef As Guid
    Public Property ParentType As String
    Public Property ToDoType As String
    Public Property Status As String
    Public Property AssignedUser As String
    Public Property Notes As String
    Public Property CompletedNotes As String
    Public Property DueDate As Date
    ''' <summary>
    ''' Only CompletedDate is nullable. DueDate and LastUpdate fall back to Date.MinValue when
    ''' unset.
    ''' </summary>
    Public Property CompletedDate As Date?
    Public Property FriendlyReference As String
    Public Property DocumentType As String
    Public Property DocumentName As String
    Public Property LastUpdate As Date
    Public Property LeadRef As String
    Public Property DispositionType As Integer

End Class
