Public Class ToDoDocumentSetups
    Public Sub New()
        Setup = New List(Of DocumentSetup)
    End Sub

    Public Class DocumentSetup
        Public Property Name As String
        Public Property DocumentType As String
        Public Property ParentType As String
    End Class
    Public ReadOnly Property Id As String
        Get
            ' The Id is the lower-cased serial alone, so one setup list exists per serial. It
            ' is Nothing if SerialNumber is Nothing.
            Return Me.SerialNumber?.ToLower
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property Setup As List(Of DocumentSetup)
    Public Property LastUpdate As Date
End Class
