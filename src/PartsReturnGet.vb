Imports ServiceStack.ServiceHost

''' <summary>
''' Query filters for parts returns, with no Restrict attribute, answered with a
''' PartsReturnGetResponse.
''' </summary>
Public Class PartsReturnGet
    Implements IReturn(Of PartsReturnGetResponse)

    Public Sub New()
        ' ReturnNumber is an Integer and cannot be Nothing, so it starts at -1 instead of 0.
        ReturnNumber = -1
        ' SerialNumber and all four date bounds get no default and stay Nothing.
        ReferenceNumber = String.Empty
    End Sub

    ''' <summary>
    ''' Serial Number implies from which Parts Returns are to be uploaded.
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Primary key of the Parts Return
    ''' </summary>
    Public Property ReturnNumber As Integer

    ''' <summary>
    ''' Part Return Reference for transaction Purpose.
    ''' </summary>
    Public Property ReferenceNumber As String

    ''' <summary>
    ''' Date and Time Information of Parts Return to be taken Since
    ''' </summary>
    Public Property ReturnSince As Date?

    ''' <summary>
    ''' Date and Time Information of Parts Return to be taken Until
    ''' </summary>
    Public Property ReturnUntil As Date?

    ''' <summary>
    ''' Date and Time Information of Parts Return of Latest Modification Occur Since
    ''' </summary>
    Public Property ModifiedSince As Date?

    ''' <summary>
    ''' Date and Time Information of Parts Return Latest Modification Occur Until
    ''' </summary>
    Public Property ModifiedUntil As Date?

End Class


Public Class PartsReturnGetResponse

    ''' <summary>
    ''' List of Parts Returns which Server feels should be processed by client.
    ''' </summary>
    Public Property PartsReturns As List(Of PartsReturn)

End Class
