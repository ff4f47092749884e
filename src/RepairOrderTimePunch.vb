''' <summary>
''' Records a technician time punch as start and stop times, each nullable, in both DateTime and
''' DateTimeOffset forms.
''' </summary>
Public Class RepairOrderTimePunch
    ''' <summary>
    ''' TechRef starts as Guid.Empty until a technician is assigned.
    ''' </summary>
    Public Sub New()
        TechRef = Guid.Empty
    End Sub

    Public Property StartTime As DateTime?
    Public Property StopTime As DateTime?
    Public Property StartTimeLocal As DateTimeOffset?
    Public Property StopTimeLocal As DateTimeOffset?
    <Obsolete("This field is being deprecated. Please use the new internal id 'TechRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")> Public Property Tech As String
    Public Property TechRef As Guid
End Class
