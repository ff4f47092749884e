''' <summary>
''' Reply DTO returning EmployeeLogin records in Items, which is Nothing until assigned.
''' </summary>
Public Class EmployeeLoginResponse
    Public Property Items As List(Of EmployeeLogin)
End Class
