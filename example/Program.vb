''' <summary>
''' Reads a JSON body into one of the library's classes the way the service host does, then shows
''' what arrived: the instance as JSON, the response a request names, its routes and visibility.
''' Usage: dotnet run --project example -- TypeName '{"Some":"json"}'
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: dotnet run --project example -- <TypeName> '<json>'")
            Return 1
        End If
        Dim typeName = args(0)
        Dim requestType = GetType(Confirmation).Assembly.GetExportedTypes().
            FirstOrDefault(Function(t) t.IsClass AndAlso t.Name = typeName)
        If requestType Is Nothing Then
            Console.Error.WriteLine("no class named " & typeName & " in the library")
            Return 1
        End If

        Try
            Dim json = If(args.Length > 1, args(1), "{}")
            Dim instance = JsonSerializer.DeserializeFromString(json, requestType)
            Console.WriteLine(JsonSerializer.SerializeToString(instance, requestType))
        Catch ex As Exception
            Console.Error.WriteLine(ex.GetType().Name & ": " & ex.Message)
            Return 1
        End Try

        For Each contract In requestType.GetInterfaces()
            If contract = GetType(IReturnVoid) Then
                Console.WriteLine("returns: nothing")
            ElseIf contract.IsGenericType AndAlso contract.GetGenericTypeDefinition() = GetType(IReturn(Of )) Then
                Console.WriteLine("returns: " & contract.GetGenericArguments()(0).Name)
            End If
        Next
        For Each route As RouteAttribute In requestType.GetCustomAttributes(GetType(RouteAttribute), True)
            Console.WriteLine("route: " & route.Path)
        Next
        For Each restrict As RestrictAttribute In requestType.GetCustomAttributes(GetType(RestrictAttribute), True)
            Console.WriteLine("visible to: " & restrict.VisibilityTo.ToString())
        Next
        Return 0
    End Function

End Module
