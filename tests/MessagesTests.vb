''' <summary>
''' Inspects message requests by reflection: routes, response contracts and Restrict visibility.
''' </summary>
Public Class MessagesTests

    <Fact>
    Public Sub MessageGetHasItsRoutesAndResponse()
        ' Ordering by path length makes the comparison independent of the order
        ' GetCustomAttributes returns the routes in.
        Dim paths = GetType(MessageGet).GetCustomAttributes(GetType(RouteAttribute), False).
            Cast(Of RouteAttribute)().Select(Function(route) route.Path).OrderBy(Function(path) path.Length)

        Assert.Equal({"/Messages", "/Messages/{Endpoint}/{Filter}"}, paths)
        Assert.IsAssignableFrom(Of IReturn(Of MessageGetResponse))(New MessageGet())
    End Sub

    <Fact>
    Public Sub MessageNotifyReturnsNothing()
        Dim request = JsonSerializer.DeserializeFromString(Of MessageNotify)("{""Id"":7}")

        Assert.IsAssignableFrom(Of IReturnVoid)(request)
        ' With no generic interface at all, the type cannot also declare an IReturn of some
        ' response.
        Assert.DoesNotContain(request.GetType().GetInterfaces(), Function(contract) contract.IsGenericType)
    End Sub

    <Fact>
    Public Sub PriceCodeSaveIsVisibleOnTheInternalNetworkAndPriceCodeGetToNone()
        ' Single throws unless exactly one Restrict attribute is declared directly on the type.
        Dim visibility = Function(request As Type) DirectCast(request.GetCustomAttributes(GetType(RestrictAttribute), False).Single(), RestrictAttribute).VisibilityTo

        Assert.Equal(RequestAttributes.InternalNetworkAccess, visibility(GetType(PartPriceCodeSave)))
        Assert.Equal(RequestAttributes.None, visibility(GetType(PartPriceCodeGet)))
    End Sub

End Class
