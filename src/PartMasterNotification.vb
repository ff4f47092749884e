''' <summary>
''' Holds a notification payload as raw bytes, keyed by lowercased serial number, lowercased
''' MasterRef and DateUpdated, so each update date of one master gets its own key.
''' </summary>
Public Class PartMasterNotification
    Public ReadOnly Property Id As String
        Get
            ' The date part is neither lowercased nor given an explicit format.
            Return SerialNumber?.ToLower & "/" & MasterRef.ToString.ToLower & "/" & DateUpdated
        End Get
    End Property

    Public Property MasterRef As Guid
    Public Property SerialNumber As String
    Public Property RevisionRef As Integer
    Public Property DateUpdated As DateTime?
    Public Property Notification As Byte()
    Public Property LastUpdate As DateTime
End Class
