''' <summary>
''' Checks VehicleGet's derived IncludeInactive flag, vehicle keys, and that an empty-JSON
''' VehicleInformationProcessResponse still has every section.
''' </summary>
Public Class VehiclesTests

    <Fact>
    Public Sub VehicleGetWithOnlyVinIncludesInactiveVehicles()
        ' Only a VIN is given, so IncludeInactive is never set in the JSON and its value is
        ' derived.
        Dim request = JsonSerializer.DeserializeFromString(Of VehicleGet)("{""VIN"":""1HGCM82633A004352""}")

        Assert.True(request.IncludeInactive)
        Assert.IsAssignableFrom(Of IReturn(Of VehicleGetResponse))(request)
    End Sub

    <Fact>
    Public Sub VehicleIdIsLowerCasedSerialAndVehicleId()
        Dim vehicleId = Guid.NewGuid()
        Dim response = JsonSerializer.DeserializeFromString(Of VehicleGetResponse)(
            "{""Vehicles"":[{""SerialNumber"":""AB12"",""VehicleId"":""" & vehicleId.ToString().ToUpper() & """}]}")

        Assert.Equal("ab12/" & vehicleId.ToString(), response.Vehicles.Single().Id)
    End Sub

    <Fact>
    Public Sub VehicleInformationProcessResponseHasEverySectionWhenReadFromEmptyJson()
        ' Each section is expected to be non-null even though the JSON names none of them.
        Dim response = JsonSerializer.DeserializeFromString(Of VehicleInformationProcessResponse)("{}")

        Assert.NotNull(response.Vehicle)
        Assert.NotNull(response.Campaigns)
        Assert.NotNull(response.Warranties)
        Assert.NotNull(response.ServiceContracts)
        Assert.NotNull(response.Options)
        Assert.NotNull(response.History)
    End Sub

    <Fact>
    Public Sub IncludeInactiveIsDerivedOnlyFromSingleVehicleKeys()
        Dim derived = Function(json As String) JsonSerializer.DeserializeFromString(Of VehicleGet)(json).IncludeInactive

        ' Make alone does not name a single vehicle, and a VIN of only spaces counts as absent.
        Assert.False(derived("{""Make"":""Honda""}"))
        Assert.False(derived("{""VIN"":""   ""}"))
        ' VehicleId, StockNumber and LicenseNumber each turn it on, as VIN does.
        Assert.True(derived("{""VehicleId"":""" & Guid.NewGuid().ToString() & """}"))
        Assert.True(derived("{""StockNumber"":""S1""}"))
        Assert.True(derived("{""LicenseNumber"":""ABC 123""}"))
    End Sub

    <Fact>
    Public Sub ExplicitIncludeInactiveWinsUntilSetToNothing()
        Dim request = JsonSerializer.DeserializeFromString(Of VehicleGet)("{""VIN"":""1HGCM82633A004352"",""IncludeInactive"":false}")
        Assert.False(request.IncludeInactive)

        ' Setting Nothing drops the explicit False, and the VIN brings back the derived True.
        request.IncludeInactive = Nothing
        Assert.True(request.IncludeInactive)
    End Sub

End Class
