''' <summary>
''' The example's data layer answers DataHandler's requests against PostgreSQL.
''' </summary>
Public Class DataHandlerTests
    Inherits DbTest

    <Fact>
    Public Sub InsertThenGetDataTableRoundTrip()
        DataHandler.Insert("INSERT INTO memo (memo_id, patient_id, memo, data_state) VALUES (9001, 77, 'a\\b ''c''', 0)")
        Dim table As DataTable = DataHandler.GetDataTable("SELECT * FROM memo WHERE memo_id = 9001")
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("a\b 'c'", table.Rows(0)("memo"))
        Assert.Equal(1, DataHandler.Delete("DELETE FROM memo WHERE memo_id = 9001"))
        Assert.Equal(0L, CLng(DataHandler.GetScalar("SELECT COUNT(*) FROM memo WHERE memo_id = 9001")))
    End Sub

End Class
