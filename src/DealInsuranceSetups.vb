Public Class DealInsuranceSetups

    ''' <summary>
    ''' Unique dealer's identifier
    ''' </summary>
    ''' <value>Dealer's serial number in lower case</value>
    ''' <returns>Dealer's serial number in lower case</returns>
    Public ReadOnly Property Id As String
        Get
            ' Nothing until SerialNumber is set.
            Return SerialNumber?.ToLower()
        End Get
    End Property

    Public Property SerialNumber As String
    ''' <summary>
    ''' A new instance starts with an empty list, not Nothing.
    ''' </summary>
    Public Property SetupList As List(Of InsuranceSetup) = New List(Of InsuranceSetup)()
    ''' <summary>
    ''' Not nullable, so an unset value reads as Date.MinValue.
    ''' </summary>
    Public Property LastUpdate As Date

    Public Class InsuranceSetup
        Public Property Code As String
        Public Property Description As String
        ''' <summary>
        ''' Entries count as active unless flagged.
        ''' </summary>
        Public Property Inactive As Boolean = False
        Public Property Details As List(Of InsuranceSetupDetails) = New List(Of InsuranceSetupDetails)()
    End Class

    Public Class InsuranceSetupDetails
        Public Property TypeName As String
        Public Property InsuranceType As String
    End Class

End Class
