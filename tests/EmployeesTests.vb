''' <summary>
''' Checks the employee key built from serial and Guid, and that a closed-date save exposes its
''' payload through Item.
''' </summary>
Public Class EmployeesTests

    <Fact>
    Public Sub EmployeeSaveCarriesTheEmployeesKey()
        Dim employeeId = Guid.NewGuid()
        Dim request = JsonSerializer.DeserializeFromString(Of EmployeeSave)(
            "{""EmployeeInfo"":{""SerialNumber"":""AB12"",""EmployeeId"":""" & employeeId.ToString().ToUpper() & """}}")

        Assert.Equal("ab12/" & employeeId.ToString(), request.EmployeeInfo.Id)
    End Sub

    <Fact>
    Public Sub DealershipClosedDateSaveItemIsTheClosedDateItArrivedWith()
        Dim request = JsonSerializer.DeserializeFromString(Of DealershipClosedDateSave)("{""ClosedDateInfo"":{""SerialNumber"":""AB12"",""Memo"":""Holiday""}}")

        ' Same rather than Equal: Item must return the very ClosedDateInfo instance, not an equal
        ' copy.
        Assert.Same(request.ClosedDateInfo, request.Item)
        Assert.Equal("Holiday", request.Item.Memo)
    End Sub

End Class
