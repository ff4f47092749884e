Public Class WorkplanTests

    <Fact>
    Public Sub ToDoUploadReadFromEmptyJsonIsAsynchronousWithNoMessageId()
        Dim request = JsonSerializer.DeserializeFromString(Of ToDoUpload)("{}")

        ' MessageId -1 and IsAsynchronous True must come from defaults, since the JSON sets
        ' neither.
        Assert.Equal(-1, request.MessageId)
        Assert.True(request.IsAsynchronous)
    End Sub

    <Fact>
    Public Sub WorkplanDocumentSetupsHaveOneKeyPerSerialWhateverItsCase()
        Dim upper = JsonSerializer.DeserializeFromString(Of WorkplanDocumentSetups)("{""SerialNumber"":""AB12""}")
        Dim lower = JsonSerializer.DeserializeFromString(Of WorkplanDocumentSetups)("{""SerialNumber"":""ab12""}")

        ' The key is only the lowercased serial, with no slash or Guid.
        Assert.Equal("ab12", upper.Id)
        Assert.Equal(upper.Id, lower.Id)
    End Sub

    <Fact>
    Public Sub OnlyMultiLineTextCarriesIncludesNewLines()
        ' IsDefined only reports whether the attribute is present; its settings are not checked.
        Dim marked = Function(owner As Type, name As String) owner.GetProperty(name).IsDefined(GetType(IncludesNewLinesAttribute), False)

        Assert.True(marked(GetType(WorkplanDocumentSetups.DocumentSetup), "Details"))
        Assert.True(marked(GetType(WorkplanDocumentSetups.DocumentBlocks), "Details"))
        Assert.True(marked(GetType(WorkplanDocumentSetups.WorkplanControlFile), "Header"))
        Assert.True(marked(GetType(WorkplanDocumentSetups.WorkplanControlFile), "Footer"))
        ' Summary is single-line text and must stay unmarked.
        Assert.False(marked(GetType(WorkplanDocumentSetups.DocumentSetup), "Summary"))
    End Sub

End Class
