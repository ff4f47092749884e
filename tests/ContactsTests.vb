''' <summary>
''' Reads a ContactUpload from JSON and builds a CreditProcess in code, then checks defaults, keys
''' and the declared response type.
''' </summary>
Public Class ContactsTests

    <Fact>
    Public Sub ContactUploadArrivesWithDefaultsAndKeyedContacts()
        Dim contactId = Guid.NewGuid()
        ' Uppercase Guid text shows the Id comes back lowercased.
        Dim json = "{""SerialNumber"":""AB12"",""ContactSaves"":[{""SerialNumber"":""AB12"",""ContactId"":""" & contactId.ToString().ToUpper() & """}]}"

        Dim upload = JsonSerializer.DeserializeFromString(Of ContactUpload)(json)

        Assert.Equal(-1, upload.MessageId)
        Assert.True(upload.IsAsynchronous)
        Assert.Equal("ab12/" & contactId.ToString().ToLower(), upload.ContactSaves.Single().Id)
        Assert.IsAssignableFrom(Of IReturn(Of Confirmation))(upload)
    End Sub

    <Fact>
    Public Sub ARequestBuiltInCodeSerializesBeforeItsSerialNumbersAreSet()
        Dim request = New CreditProcess()

        Assert.Contains("""Buyer"":{", JsonSerializer.SerializeToString(request))
        ' With no serials set, DealerInfo.Id is expected to be Nothing but Buyer.Id a bare slash
        ' plus the empty Guid.
        Assert.Null(request.DealerInfo.Id)
        Assert.Equal("/" & Guid.Empty.ToString(), request.Buyer.Id)
    End Sub

End Class
