<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that reach PostgreSQL: the example's data layer is attached once per run.
''' </summary>
Public MustInherit Class DbTest

    Shared Sub New()
        PgDataLayer.AttachAll()
    End Sub

End Class
