Imports System

''' <summary>
''' Text fields start empty and amounts at zero, but the date is nullable, so an unset
''' refurbishment date stays Nothing.
''' </summary>
Public Class VehicleRefurbishment

    Public Property ReferenceNumber As String = ""

    ''' <summary>
    ''' Description of refurbishment.
    ''' </summary>
    Public Property Description As String = ""

    ''' <summary>
    ''' Price of refurbishment.
    ''' </summary>
    Public Property Price As Decimal = 0

    ''' <summary>
    ''' Cost of refurbishment.
    ''' </summary>
    Public Property Cost As Decimal = 0

    ''' <summary>
    ''' Date of refurbishment.
    ''' </summary>
    Public Property [Date] As System.Nullable(Of DateTime)

    Public Property ApplicationModel As String = ""
End Class
