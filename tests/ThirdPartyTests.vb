''' <summary>
''' Checks the permission strings joined from subscription access lists and the grouping of
''' subscribers in a third-party response.
''' </summary>
Public Class ThirdPartyTests

    <Fact>
    Public Sub SubscriptionPermissionsAreCommaJoinedAccessLists()
        Dim response = JsonSerializer.DeserializeFromString(Of ThirdPartySubscriptionGetResponse)(
            "{""Subscriptions"":[{""ReadAccess"":[""Contacts"",""Deals""],""ChangeAccess"":[""Deals""]}]}")

        Dim subscription = response.Subscriptions.Single()
        ' Read and change lists are expected joined with commas and no spaces, in their given
        ' order.
        Assert.Equal("Contacts,Deals", subscription.ReadPermission)
        Assert.Equal("Deals", subscription.WritePermission)
    End Sub

    <Fact>
    Public Sub SubscribersAreGroupedBySerialNumberAndDealershipName()
        Dim response = JsonSerializer.DeserializeFromString(Of ThirdPartyGetResponse)(
            "{""ThirdPartyList"":[{""SerialNumber"":""AB12"",""DealershipName"":""North""},{""SerialNumber"":""AB12"",""DealershipName"":""South""},{""SerialNumber"":""AB12"",""DealershipName"":""North""}]}")

        ' Two of the three entries share serial and name, so two groups; the first key expected is
        ' AB12 with North, holding both North entries.
        Dim groups = response.GroupBySerialNumber.ToList()
        Assert.Equal(2, groups.Count)
        Assert.Equal(Tuple.Create("AB12", "North"), groups(0).Key)
        Assert.Equal(2, groups(0).Count())
        ' A new response with no list is expected to serialize to an empty object.
        Assert.Equal("{}", JsonSerializer.SerializeToString(New ThirdPartyGetResponse()))
    End Sub

    <Fact>
    Public Sub PermissionsOfMissingAccessListsAreEmpty()
        Dim subscription = JsonSerializer.DeserializeFromString(Of ThirdPartySubscription)("{}")
        subscription.ReadAccess = Nothing
        subscription.ChangeAccess = Nothing

        Assert.Equal("", subscription.ReadPermission)
        Assert.Equal("", subscription.WritePermission)
    End Sub

End Class
