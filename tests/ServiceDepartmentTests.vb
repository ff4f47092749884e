''' <summary>
''' Checks repair order and op code keys, including how an op code chooses between its Guid and its
''' code.
''' </summary>
Public Class ServiceDepartmentTests

    <Fact>
    Public Sub RepairOrderSaveCarriesTheRepairOrdersKey()
        Dim repairOrderId = Guid.NewGuid()
        Dim request = JsonSerializer.DeserializeFromString(Of RepairOrderSave)(
            "{""RepairOrderInfo"":{""SerialNumber"":""AB12"",""RepairOrderId"":""" & repairOrderId.ToString().ToUpper() & """}}")

        Assert.Equal("ab12/" & repairOrderId.ToString(), request.RepairOrderInfo.Id)
    End Sub

    <Fact>
    Public Sub OpCodeWithoutIdIsKeyedByItsCode()
        Dim request = JsonSerializer.DeserializeFromString(Of OpCodeSave)("{""OpCodeInfo"":{""SerialNumber"":""AB12"",""Code"":"" Oil Change ""}}")

        ' The code " Oil Change " is expected trimmed, lowercased and underscored.
        Assert.Equal("ab12/oil_change", request.OpCodeInfo.Id)
        ' A new OpCodeSave already has an OpCodeInfo; with nothing set, its Id is a bare slash.
        Assert.Equal("/", New OpCodeSave().OpCodeInfo.Id)
    End Sub

    <Fact>
    Public Sub OpCodeIdWinsOverTheCode()
        Dim opCodeId = Guid.NewGuid()
        Dim request = JsonSerializer.DeserializeFromString(Of OpCodeSave)(
            "{""OpCodeInfo"":{""SerialNumber"":""AB12"",""Code"":""Oil Change"",""OpCodeId"":""" & opCodeId.ToString().ToUpper() & """}}")

        ' With an OpCodeId present, the code text plays no part in the key.
        Assert.Equal("ab12/" & opCodeId.ToString(), request.OpCodeInfo.Id)
    End Sub

End Class
