' Runs every <Fact> of this assembly on one UI thread, the way the program runs its forms, and
' returns the number of failures. Started with a project path, it is the command-line child
' that CommandLineTests starts.
Module Runner

    <STAThread>
    Function Main(args As String()) As Integer
        If args.Length > 0 Then Return CommandLineTests.Child()
        Dim failed = 0
        For Each type In GetType(Runner).Assembly.GetTypes()
            For Each method In type.GetMethods()
                If method.GetCustomAttributes(GetType(FactAttribute), False).Length = 0 Then Continue For
                Dim name = type.Name & "." & method.Name
                Try
                    Dim test = Activator.CreateInstance(type)
                    Try
                        method.Invoke(test, Nothing)
                    Finally
                        TryCast(test, IDisposable)?.Dispose()
                    End Try
                    Console.WriteLine("PASS " & name)
                Catch ex As Exception
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & If(ex.InnerException, ex).ToString())
                End Try
            Next
        Next
        Console.WriteLine(If(failed = 0, "All tests passed.", failed & " test(s) failed."))
        Return failed
    End Function
End Module
