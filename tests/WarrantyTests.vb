''' <summary>
''' Checks warranty payment keys and the indexer behaviour of a claim's ExtendedProperties.
''' </summary>
Public Class WarrantyTests

    <Fact>
    Public Sub WarrantyPaymentSaveKeysThePaymentBySerialAndNumber()
        Dim request = JsonSerializer.DeserializeFromString(Of WarrantyPaymentSave)("{""WarrantyPaymentInfo"":{""SerialNumber"":""AB12"",""PaymentNumber"":""PAY-9X""}}")

        Assert.Equal("ab12/pay-9x", request.WarrantyPaymentInfo.Id)
        ' Without a PaymentNumber, the key ends at the slash.
        Assert.Equal("ab12/", New WarrantyPayment With {.SerialNumber = "AB12"}.Id)
    End Sub

    <Fact>
    Public Sub ExtendedPropertiesReadMissingKeysAsNothingAndReplaceOnSet()
        Dim claim = JsonSerializer.DeserializeFromString(Of WarrantyClaim)("{""ExtendedProperties"":{""Color"":""Red""}}")
        Dim properties = claim.ExtendedProperties

        ' Reading an absent key gives Nothing rather than throwing, and setting an existing key
        ' replaces its value, leaving one entry.
        Assert.Null(properties("Missing"))
        properties("Color") = "Blue"
        Assert.Equal(Of Object)("Blue", properties("Color"))
        Assert.Single(properties)
    End Sub

End Class
