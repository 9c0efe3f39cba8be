''' <summary>
''' Every Manager's GetAll, CountAll and GetNewID run on the schema without an SQL error.
''' </summary>
Public Class ManagerSchemaTests
    Inherits DbTest

    <Fact>
    Public Sub EveryGetAllCountAllAndGetNewIdRuns()
        Dim failures As New List(Of String)
        ' Managers are found by namespace in the assembly that holds DataHandler, so a class added
        ' to that namespace is checked without being listed here.
        Dim managers = GetType(DataHandler).Assembly.GetTypes().Where(Function(t) t.Namespace = "FENDAZA.Managers")
        For Each manager As Type In managers
            For Each name As String In {"GetAll", "CountAll", "GetNewID"}
                ' Only public static overloads with no parameters are called, and a manager
                ' without one is skipped.
                Dim method As MethodInfo = manager.GetMethod(name, BindingFlags.Public Or BindingFlags.Static, Nothing, Type.EmptyTypes, Nothing)
                If method Is Nothing Then Continue For
                Try
                    method.Invoke(Nothing, Nothing)
                Catch ex As TargetInvocationException When TypeOf ex.InnerException Is PostgresException
                    failures.Add(manager.Name & "." & name & ": " & ex.InnerException.Message)
                End Try
            Next
        Next
        Assert.Empty(failures)
    End Sub

End Class
