''' <summary>
''' Checks how parts and purchase orders build their keys from the lowercased serial and an order
''' number.
''' </summary>
Public Class PartsTests

    <Fact>
    Public Sub PartsOrderSaveKeysTheOrderByItsNumber()
        Dim request = JsonSerializer.DeserializeFromString(Of PartsOrderSave)("{""PartsOrderInfo"":{""SerialNumber"":""SN01"",""OrderNumber"":"" po 12 ""}}")

        ' The expected key shows the order number trimmed and lowercased, with its inner space
        ' turned into an underscore.
        Assert.Equal("sn01/po_12", request.PartsOrderInfo.Id)
    End Sub

    <Fact>
    Public Sub PurchaseOrderSaveKeysTheOrderByItsPONumber()
        Dim request = JsonSerializer.DeserializeFromString(Of PurchaseOrderSave)(
            "{""PurchaseOrderInfo"":{""SerialNumber"":""AB12"",""PONumber"":""PO-7X"",""PurchaseOrderNumber"":42}}")

        ' PONumber wins over PurchaseOrderNumber.
        Assert.Equal("ab12/po-7x", request.PurchaseOrderInfo.Id)
    End Sub

    <Fact>
    Public Sub PurchaseOrderWithoutPONumberFallsBackToANumberAboveZero()
        Dim key = Function(json As String) JsonSerializer.DeserializeFromString(Of PurchaseOrder)(json).Id

        Assert.Equal("ab12/42", key("{""SerialNumber"":""AB12"",""PONumber"":"""",""PurchaseOrderNumber"":42}"))
        ' A zero PurchaseOrderNumber with an empty PONumber leaves nothing after the slash.
        Assert.Equal("ab12/", key("{""SerialNumber"":""AB12"",""PONumber"":"""",""PurchaseOrderNumber"":0}"))
    End Sub

End Class
