''' <summary>
''' Reads deal, deployment and deal-count requests from JSON and checks the response type and the
''' keys built from the lowercased serial and Guid.
''' </summary>
Public Class DealsTests

    <Fact>
    Public Sub DealSaveCarriesTheDealsKey()
        Dim dealId = Guid.NewGuid()
        Dim request = JsonSerializer.DeserializeFromString(Of DealSave)(
            "{""DealInfo"":{""SerialNumber"":""AB12"",""DealId"":""" & dealId.ToString().ToUpper() & """}}")

        ' Guid.ToString gives lowercase text, so the expected key matches even though the JSON
        ' sent the Guid in uppercase.
        Assert.Equal("ab12/" & dealId.ToString(), request.DealInfo.Id)
    End Sub

    <Fact>
    Public Sub DeploymentIdIsBuiltFromPrimarySerialNumberAndDeploymentId()
        Dim deploymentId = Guid.NewGuid()
        Dim request = JsonSerializer.DeserializeFromString(Of DeploymentSave)(
            "{""DeploymentInfo"":{""PrimarySerialNumber"":""AB12"",""SerialNumbers"":[""CD34""],""DeploymentId"":""" & deploymentId.ToString().ToUpper() & """}}")

        ' SerialNumbers holds CD34, yet the expected key uses only PrimarySerialNumber.
        Assert.Equal("ab12/" & deploymentId.ToString(), request.DeploymentInfo.Id)
    End Sub

    <Fact>
    Public Sub DealCountGetReturnsAnInteger()
        Dim request = JsonSerializer.DeserializeFromString(Of DealCountGet)("{""SerialNumber"":""AB12""}")

        Assert.IsAssignableFrom(Of IReturn(Of Integer))(request)
    End Sub

End Class
