' Request DTO for an employee login, answered with an EmployeeLoginResponse.
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo None keeps this request out of ServiceStack's metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class EmployeeLoginGet
    Implements IReturn(Of EmployeeLoginResponse)

    Public Property Code As String
    Public Property Email As String
    Public Property Password As String
    Public Property PasswordHash As Byte()
    ''' <summary>
    ''' Guid.Empty is the value when no token is supplied.
    ''' </summary>
    Public Property AuthenticationToken As Guid = Guid.Empty
    Public Property VELVATIXUsername As String = String.Empty
End Class
