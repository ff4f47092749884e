Imports System
Imports System.Collections.Generic

Public Class DealAccessorySetups
    ''' <summary>
    ''' Serials that differ only in case give the same Id, e.g. "AB12" and "ab12" both give
    ''' "ab12"; Nothing if SerialNumber is Nothing.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower
        End Get
    End Property
    Public Class Accessory
        Public Property Code As String
        Public Property Description As String
        Public Property Price As Decimal
        Public Property Cost As Decimal
        Public Property Residual As Decimal
        Public Property Inactive As Boolean = False
    End Class
    Public Property SerialNumber As String
    Public Property Setup As New List(Of Accessory)
    Public Property LastUpdate As DateTime
End Class
