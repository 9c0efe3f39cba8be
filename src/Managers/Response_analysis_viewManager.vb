Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Reads rows of the response_analysis_view database view and turns them into business objects, a
''' typed schema table, a row count or grouped patient counts. Every query is built as a SQL string
''' and run through Common.DataHandler.GetDataTable, and null columns become zero, a date or an
''' empty value through the Utility Null helpers. GetAll, GetTable and CountAll each pass a
''' condition that excludes rows whose data_state is Deleted to their ByWhere counterpart, while the
''' ByWhere methods append the caller's text as given. GetByPrimaryKey applies the same exclusion
''' itself, and the class keeps no state, so calls need no order.
''' </summary>
Public NotInheritable Class Response_analysis_viewManager

#Region "Public Methods"

    '/ <summary>
    '/ Populates a Response_analysis_view from its primary key
    '/ </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal response_data_id As Integer) _
                                            As Business.Response_analysis_view

        ' Despite its name, this builder holds the whole SELECT statement; the key and the Deleted
        ' state both go through Utility.ToSqlValue before being placed in the text.
        Dim whereSQL As New System.Text.StringBuilder
        whereSQL.Append("SELECT * FROM response_analysis_view WHERE ")
        whereSQL.Append(String.Format("response_data_id = {0}", Utility.ToSqlValue(response_data_id)))
        ' Rows marked Deleted are excluded, so a key whose row is soft-deleted returns Nothing
        ' exactly like a key that does not exist.
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        Dim dt As DataTable = Common.DataHandler.GetDataTable(whereSQL.ToString)

        ' An empty result returns Nothing rather than throwing, so callers must test for Nothing
        ' before using the result.
        If dt.Rows.Count = 0 Then
            '' 指定の回答データは存在しない
            Return Nothing
        End If

        ' Only the first row is mapped; if the view gave several rows for one response_data_id,
        ' the rest would be ignored.
        Dim row As DataRow = dt.Rows(0)
        Dim response_analysis_view As New Business.Response_analysis_view
        ' Response_kbn is read as a number and cast to the enum; a null column becomes 0, so it
        ' maps to whatever ResponseKbn value 0 is, named or not.
        response_analysis_view.Response_kbn = CType(Utility.NullToZero(row("Response_kbn")), FENDAZA.Common.Enums.ResponseKbn)
        response_analysis_view.Patient_id = Utility.NullToZero(row("Patient_id"))
        response_analysis_view.Response_date = Utility.NullToDate(row("Response_date"))
        response_analysis_view.Advertise_id = Utility.NullToZero(row("Advertise_id"))
        response_analysis_view.Response_data_id = Utility.NullToZero(row("Response_data_id"))
        response_analysis_view.Treatment_id = Utility.NullToZero(row("Treatment_id"))
        response_analysis_view.Parent_treatment_id = Utility.NullToZero(row("Parent_treatment_id"))
        response_analysis_view.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
        response_analysis_view.Age = Utility.NullToZero(row("Age"))
        response_analysis_view.Code = Utility.NullToString(row("Code"))
        response_analysis_view.Pref = Utility.NullToString(row("Pref"))
        response_analysis_view.City = Utility.NullToString(row("City"))
        Return response_analysis_view
    End Function

    '/ <summary>
    '/ Returns an List of all rows
    '/ </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Response_analysis_view)
        ' Same as GetByWhere with the Deleted exclusion supplied, so only rows whose data_state is
        ' not Deleted come back.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    '/ <summary>
    '/ Returns an List of all rows
    '/ </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Response_analysis_view)
        Dim sqlStr As New System.Text.StringBuilder
        sqlStr.Append("SELECT * FROM response_analysis_view")
        ' An empty string adds no WHERE clause, so every row comes back, Deleted ones included; a
        ' Nothing argument fails at .Length instead of meaning no filter.
        If whereSQL.Length > 0 Then
            sqlStr.Append(" WHERE ")
            sqlStr.Append(whereSQL)
        End If
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sqlStr.ToString)
        Dim response_analysis_view As Business.Response_analysis_view
        Dim list As New List(Of Business.Response_analysis_view)()
        ' Each row gets a new object mapped field by field as in GetByPrimaryKey; with no ORDER
        ' BY, the list order is whatever the database returns.
        For Each row As DataRow In dt.Rows
            response_analysis_view = New Business.Response_analysis_view
            response_analysis_view.Response_kbn = CType(Utility.NullToZero(row("Response_kbn")), FENDAZA.Common.Enums.ResponseKbn)
            response_analysis_view.Patient_id = Utility.NullToZero(row("Patient_id"))
            response_analysis_view.Response_date = Utility.NullToDate(row("Response_date"))
            response_analysis_view.Advertise_id = Utility.NullToZero(row("Advertise_id"))
            response_analysis_view.Response_data_id = Utility.NullToZero(row("Response_data_id"))
            response_analysis_view.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            response_analysis_view.Parent_treatment_id = Utility.NullToZero(row("Parent_treatment_id"))
            response_analysis_view.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
            response_analysis_view.Age = Utility.NullToZero(row("Age"))
            response_analysis_view.Code = Utility.NullToString(row("Code"))
            response_analysis_view.Pref = Utility.NullToString(row("Pref"))
            response_analysis_view.City = Utility.NullToString(row("City"))
            list.Add(response_analysis_view)
        Next
        Return list
    End Function

    '/ <summary>
    '/ Returns a Response_analysis_viewTable
    '/ </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Response_analysis_viewTable
        ' Typed-table version of GetAll: the Deleted exclusion is passed on to GetTableByWhere.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    '/ <summary>
    '/ Returns a Response_analysis_viewTable
    '/ </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Response_analysis_viewTable
        Dim sqlStr As New System.Text.StringBuilder
        sqlStr.Append("SELECT * FROM response_analysis_view")
        If whereSQL.Length > 0 Then
            sqlStr.Append(" WHERE ")
            sqlStr.Append(whereSQL)
        End If
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sqlStr.ToString)
        Dim table As New Schema.Response_analysis_viewTable
        Dim row As Schema.Response_analysis_viewRow
        For Each dataRow As DataRow In dt.Rows
            ' NewResponse_analysis_viewRow only creates a row with the table's schema; it becomes
            ' part of the table only once AddResponse_analysis_viewRow runs at the end of the
            ' loop, and without that call the table would come back empty.
            row = table.NewResponse_analysis_viewRow
            row.Response_kbn = CType(Utility.NullToZero(dataRow("Response_kbn")), FENDAZA.Common.Enums.ResponseKbn)
            row.Patient_id = Utility.NullToZero(dataRow("Patient_id"))
            row.Response_date = Utility.NullToDate(dataRow("Response_date"))
            row.Advertise_id = Utility.NullToZero(dataRow("Advertise_id"))
            row.Response_data_id = Utility.NullToZero(dataRow("Response_data_id"))
            row.Treatment_id = Utility.NullToZero(dataRow("Treatment_id"))
            row.Parent_treatment_id = Utility.NullToZero(dataRow("Parent_treatment_id"))
            row.Zip_code_home = Utility.NullToString(dataRow("Zip_code_home"))
            row.Age = Utility.NullToZero(dataRow("Age"))
            row.Code = Utility.NullToString(dataRow("Code"))
            row.Pref = Utility.NullToString(dataRow("Pref"))
            row.City = Utility.NullToString(dataRow("City"))

            table.AddResponse_analysis_viewRow(row)
        Next
        Return table
    End Function


    '/ <summary>
    '/ Returns the number of rows in response_analysis_view
    '/ </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function


    '/ <summary>
    '/ Returns the number of rows in response_analysis_view
    '/ </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sqlStr As New System.Text.StringBuilder
        ' The count is found by loading every matching row and reading dt.Rows.Count, so the cost
        ' grows with the result size; the trailing space followed by " WHERE " just gives a double
        ' space.
        sqlStr.Append("SELECT * FROM response_analysis_view ")
        If whereSQL.Length > 0 Then
            sqlStr.Append(" WHERE ")
            sqlStr.Append(whereSQL)
        End If
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sqlStr.ToString)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' 診療項目ID別の患者数
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetPatientCountByWhere(ByVal whereSQL As String) As List(Of PatientCount)
        ' Here whereSQL is a complete SELECT, not a condition: it is wrapped as derived table A,
        ' so it must yield columns named response_kbn, account_item_id and account_item_code.
        ' Grouping gives one row per distinct combination. For example, if the inner query returns
        ' three rows with kbn 1, item 10 and code X, and two rows with kbn 1, item 11 and code Y,
        ' the list holds two entries with counts 3 and 2.
        Dim sqlStr As New System.Text.StringBuilder
        sqlStr.Append("SELECT response_kbn, account_item_id, account_item_code, count(*)")
        sqlStr.Append(" FROM ( ")
        sqlStr.Append(whereSQL)
        sqlStr.Append(" ) AS A")

        sqlStr.Append(" GROUP BY response_kbn, account_item_id, account_item_code")

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sqlStr.ToString)

        Dim responseCount As PatientCount
        Dim list As New List(Of PatientCount)()
        For Each row As DataRow In dt.Rows
            responseCount = New PatientCount
            responseCount.response_kbn = CType(Utility.NullToZero(row("response_kbn")), FENDAZA.Common.Enums.ResponseKbn)
            responseCount.account_item_id = Utility.NullToZero(row("account_item_id"))
            responseCount.account_item_code = Utility.NullToString(row("account_item_code"))
            ' Reads the grouped count from a column named count, which relies on the database
            ' giving the unaliased count(*) that name.
            responseCount.patient_cnt = Utility.NullToZero(row("count"))
            list.Add(responseCount)
        Next
        Return list
    End Function

#End Region

#Region "Public Classes"
    '' patient
    Public Class PatientCount
        ''' <summary>
        ''' Holds one grouped row from GetPatientCountByWhere; patient_cnt stores the number of
        ''' inner-query rows in that response_kbn, account_item_id and account_item_code group.
        ''' </summary>
        Public response_kbn As Common.Enums.ResponseKbn
        Public account_item_id As Integer
        Public account_item_code As String
        Public patient_cnt As Decimal
    End Class


#End Region

End Class
End Namespace
