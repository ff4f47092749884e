Public Class DealFeeSetups

    ''' <summary>
    ''' Unique dealer's identifier
    ''' </summary>
    ''' <value>Dealer's serial number in lower case</value>
    ''' <returns>Dealer's serial number in lower case</returns>
    Public ReadOnly Property Id As String
        Get
            ' Nothing until SerialNumber is set. The current culture decides
            ' the lower-casing.
            Return SerialNumber?.ToLower()
        End Get
    End Property

    Public Property SerialNumber As String
    Public Property SetupList As List(Of FeeSetup) = New List(Of FeeSetup)()
    Public Property LastUpdate As Date

    Public Class FeeSetup
        Public Property Name As String
        ''' <summary>
        ''' Defaults to active.
        ''' </summary>
        Public Property Inactive As Boolean = False
    End Class

End Class
