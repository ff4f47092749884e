Imports System

''' <summary>
''' Both lists start empty rather than Nothing.
''' </summary>
Public Class ContractValidation
    Public ReadOnly Property Id As String
        Get
            ' Keyed by DealId, not BodId, so there is one record per deal and dealer. It starts
            ' with "/" if SerialNumber is Nothing.
            Return SerialNumber?.ToLower() + "/" + DealId.ToString.ToLower()
        End Get
    End Property

    Public Property BodId As Guid
    Public Property DealId As Guid
    Public Property SerialNumber As String
    Public Property Manufacturer As String
    Public Property Validated As Boolean
    Public Property Response As String
    Public Property LastUpdate As DateTime
    Public Property ValidationNumber As String
    Public Property Status As String
    Public Property Files As List(Of ContractValidationFile) = New List(Of ContractValidationFile)()
    Public Property ContractValidationFields As List(Of ContractValidationField) = New List(Of ContractValidationField)()
End Class
