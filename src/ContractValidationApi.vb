' Two ServiceStack request messages, both returning Confirmation and marked with VisibilityTo
' None: one wraps a ContractValidation to change, the other wraps contract info plus raw XML
' bytes.
Option Strict On
Option Explicit On

Imports ServiceStack.ServiceHost

''' <summary>
''' Upload payment and validate contract
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ContractValidationChange
    Implements IReturn(Of Confirmation)
    Public Property ContractValidationInfo As New ContractValidation
    ''' <summary>
    ''' Defaults to True when the caller leaves it unset.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
End Class
''' <summary>
''' Save contract information
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ContractValidationProcess
    Implements IReturn(Of Confirmation)
    Public Property ContractInfo As New ContractValidation
    ''' <summary>
    ''' Raw bytes, not text.
    ''' </summary>
    Public Property XML As Byte()
End Class
