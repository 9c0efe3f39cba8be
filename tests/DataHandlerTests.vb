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

        ' A handler that hands back the new id when the caller asks for it, and the row count otherwise.
        AddHandler DataHandler.RequestInsert, AddressOf HandBackIdentity
        Try
            Assert.Equal(9002L, DataHandler.Insert("INSERT INTO memo (memo_id, patient_id, memo, data_state) VALUES (9002, 77, 'd', 0)", True))
            Assert.Equal(1L, DataHandler.Insert("INSERT INTO memo (memo_id, patient_id, memo, data_state) VALUES (9003, 77, 'e', 0)", False))
        Finally
            RemoveHandler DataHandler.RequestInsert, AddressOf HandBackIdentity
            DataHandler.Delete("DELETE FROM memo WHERE memo_id IN (9002, 9003)")
        End Try
    End Sub

    Private Shared Sub HandBackIdentity(ByRef e As DataRequestEventArgs)
        If e.RequestIdentity Then e.Data = DataHandler.GetScalar("SELECT MAX(memo_id) FROM memo WHERE patient_id = 77")
    End Sub

End Class
