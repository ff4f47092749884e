' Request contracts that pass an employee to the service, both answered with a Confirmation. The
' processing request also carries personal and address details as plain strings.
Imports ServiceStack.ServiceHost


Public Class EmployeeChange
  Implements IReturn(Of Confirmation)

  Public Property EmployeeInfo As Employee = New Employee
  Public Property IsAsynchronous As Boolean = True
  Public Property UserRequest As String
  Public Property UserRef As Guid?
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class EmployeeProcess
  Implements IReturn(Of Confirmation)

  Public Property EmployeeInfo As Employee = New Employee
  Public Property SSNSIN As String
  Public Property SubmittingUserOEMId As String
  ''' <summary>
  ''' These dates arrive as unparsed text, and nothing here checks their format.
  ''' </summary>
  Public Property BirthDate As String
  Public Property HireDate As String
  Public Property Address As String
  Public Property City As String
  Public Property ZipCode As String
  Public Property State As String
  Public Property CountryID As String
End Class
