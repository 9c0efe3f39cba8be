Namespace Managers

    ''' <summary>
    ''' PatientAnamnesis Manager
    ''' </summary>
    Public NotInheritable Class PatientAnamnesisManager
        ''' <summary>
        ''' Every member is Shared and the class holds no instance fields, so an instance offers
        ''' nothing that the class name does not already reach.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Retreives PatientAnamnesis Object by Primary Key parameter(s)
        ''' </summary>
        ''' <param name="anamnesis_id">Original data type was Int32</param>
        ''' <returns>Single PatientAnamnesis Object</returns>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal anamnesis_id As Integer) As Business.PatientAnamnesis
            ' Each method here builds its statement as plain text and passes it to
            ' Common.DataHandler. Values are formatted through Common.Utility.ToSqlValue before
            ' being spliced into the text.
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientAnamnesis WHERE ")
            sbSQL.Append(String.Format("anamnesis_id = {0}", Common.Utility.ToSqlValue(anamnesis_id)))
            ' A row whose data_state equals DataState.Deleted counts as absent. A soft-deleted
            ' record therefore makes this method return Nothing, just as an unknown id does.
            sbSQL.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            ' No match gives Nothing rather than an exception, so callers must check the result
            ' before reading any property from it.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read. anamnesis_id is the lookup key, so a single row is
            ' expected, and any further rows would be ignored without notice.
            Dim dr As DataRow = dt.Rows(0)

            ' Pull the data from the database and create a new busines object
            ' will begin with the datatypes
            Dim busPatientAnamnesis As New Business.PatientAnamnesis
            ' Columns are read by name, so the result set must contain every column listed here,
            ' or the DataRow indexer throws. Integer, string and date columns go through
            ' NullToZero, NullToString and NullToDate respectively.
            busPatientAnamnesis.Anamnesis_id = Common.Utility.NullToZero(dr("Anamnesis_id"))
            busPatientAnamnesis.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            busPatientAnamnesis.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
            busPatientAnamnesis.Input_date = Common.Utility.NullToDate(dr("Input_date"))
            busPatientAnamnesis.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            busPatientAnamnesis.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            busPatientAnamnesis.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            busPatientAnamnesis.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            busPatientAnamnesis.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            busPatientAnamnesis.Data_state = Common.Utility.NullToZero(dr("Data_state"))

            Return busPatientAnamnesis
        End Function

        ''' <summary>
        ''' Retrieves PatientAnamnesis Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.PatientAnamnesis)
            ' GetAll is GetByWhere with the soft-delete test as its whole condition. The two share
            ' one mapping and differ only in which rows qualify.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves Patient Anamnesis Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.PatientAnamnesis)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientAnamnesis")

            ' whereSQL is appended verbatim as a SQL fragment and no data_state filter is added,
            ' so deleted rows come back unless the caller excludes them. For example, "patient_id
            ' = 7" gives SELECT * FROM PatientAnamnesis WHERE patient_id = 7, while an empty
            ' string returns the whole table. A Nothing argument throws on .Length.
            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            Dim lstPatientAnamnesis As New List(Of Business.PatientAnamnesis)
            ' The field mapping repeats the one in GetByPrimaryKey and GetTableByWhere, so a new
            ' column has to be added in all three places. An empty result yields an empty list,
            ' not Nothing.
            For Each dr As DataRow In dt.Rows
                Dim busPatientAnamnesis As New Business.PatientAnamnesis
                busPatientAnamnesis.Anamnesis_id = Common.Utility.NullToZero(dr("Anamnesis_id"))
                busPatientAnamnesis.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
                busPatientAnamnesis.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
                busPatientAnamnesis.Input_date = Common.Utility.NullToDate(dr("Input_date"))
                busPatientAnamnesis.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                busPatientAnamnesis.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                busPatientAnamnesis.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                busPatientAnamnesis.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                busPatientAnamnesis.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                busPatientAnamnesis.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                lstPatientAnamnesis.Add(busPatientAnamnesis)
            Next
            Return lstPatientAnamnesis
        End Function

        ''' <summary>
        ''' Retrieves PatientAnamnesis Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Schema.PatientAnamnesisTable
            ' This uses the same filter as GetAll, but the rows come back as a typed Schema table
            ' instead of business objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves Patient Anamnesis Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.PatientAnamnesisTable
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientAnamnesis")

            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            Dim tblPatientAnamnesis As New Schema.PatientAnamnesisTable
            For Each dr As DataRow In dt.Rows
                ' Rows are created by the typed table so they carry its schema. A row belongs to
                ' the table only once AddPatientAnamnesisRow runs.
                Dim row As Schema.PatientAnamnesisRow = tblPatientAnamnesis.NewPatientAnamnesisRow()
                row.Anamnesis_id = Common.Utility.NullToZero(dr("Anamnesis_id"))
                row.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
                row.Disease_code = Common.Utility.NullToString(dr("Disease_code"))
                row.Input_date = Common.Utility.NullToDate(dr("Input_date"))
                row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                tblPatientAnamnesis.AddPatientAnamnesisRow(row)
            Next
            Return tblPatientAnamnesis
        End Function

        ''' <summary>
        ''' Insert class into database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.PatientAnamnesis)

            'Run through business rules and see if the object is valid
            If Not biz.IsValid Then
                ' Validation happens before any SQL is built, so an invalid object causes no
                ' database call. The exception message is the broken-rules text.
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sbSQL As New System.Text.StringBuilder
            ' The column list and the VALUES list are matched by position. Adding or reordering a
            ' column means changing both lists in the same order.
            sbSQL.Append("INSERT INTO PatientAnamnesis (")
            sbSQL.Append("anamnesis_id")
            sbSQL.Append(",patient_id")
            sbSQL.Append(",disease_code")
            sbSQL.Append(",input_date")
            sbSQL.Append(",base_id")
            sbSQL.Append(",create_date")
            sbSQL.Append(",create_user_id")
            sbSQL.Append(",update_date")
            sbSQL.Append(",update_user_id")
            sbSQL.Append(",data_state")
            sbSQL.Append(")")
            sbSQL.Append(" VALUES (")
            ' anamnesis_id is written from the object as given rather than produced by the insert,
            ' so the caller sets it beforehand. GetNewID is one way to obtain such a value.
            sbSQL.Append(Common.Utility.ToSqlValue(biz.Anamnesis_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Patient_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Disease_code))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Input_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            sbSQL.Append(")")

            ' Nothing is returned, so the key the new row carries is exactly the one placed on the
            ' object before the call.
            Common.DataHandler.Insert(sbSQL.ToString())
        End Sub


        ''' <summary>
        ''' Update class in the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.PatientAnamnesis)

            'Run through business rules and see if the object is valid
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("UPDATE PatientAnamnesis SET ")
            ' Every non-key column is overwritten, including create_date and create_user_id, so
            ' the object must still hold the stored creation values or they are replaced.
            ' AppendLine adds a line break after each assignment, which SQL treats as whitespace.
            sbSQL.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
            sbSQL.AppendLine(String.Format(", disease_code = {0}", Common.Utility.ToSqlValue(biz.Disease_code)))
            sbSQL.AppendLine(String.Format(", input_date = {0}", Common.Utility.ToSqlValue(biz.Input_date)))
            sbSQL.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sbSQL.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sbSQL.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            sbSQL.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sbSQL.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            sbSQL.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The key only selects the row and is not in the SET list, so an id cannot be changed
            ' through Update. Rows in any data_state, Deleted included, can be matched.
            sbSQL.Append(String.Format(" WHERE anamnesis_id = {0}", Common.Utility.ToSqlValue(biz.Anamnesis_id)))
            Common.DataHandler.Update(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Delete PatientAnamnesis from database by primary key parameter(s)
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal anamnesis_id As Integer)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("DELETE FROM PatientAnamnesis WHERE ")
            ' This removes the row physically whatever its data_state, whereas the read methods
            ' only hide rows marked Deleted.
            sbSQL.Append(String.Format("anamnesis_id = {0}", Common.Utility.ToSqlValue(anamnesis_id)))
            Common.DataHandler.Delete(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Delete PatientAnamnesis from database by searchSQL Parameter
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("DELETE FROM PatientAnamnesis")
            ' Unlike GetByWhere and CountByWhere, WHERE is added unconditionally, so whereSQL must
            ' hold a condition. That condition is inserted verbatim.
            sbSQL.Append(String.Format(" WHERE {0}", whereSQL))
            Common.DataHandler.Delete(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Returns a count of all instances
        ''' </summary>
        ''' <returns>Integer Count</returns>
        Public Shared Function CountAll() As Integer
            ' The count uses the same soft-delete filter as GetAll, so it agrees with
            ' GetAll().Count as long as no rows change between the two calls.
            Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns a count of the specified where
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sbSQL As New System.Text.StringBuilder()
            ' The trailing space here plus the leading space of " WHERE " gives two spaces, which
            ' SQL ignores. As in GetByWhere, an empty whereSQL counts every row, deleted ones too.
            sbSQL.Append("SELECT COUNT(*) FROM PatientAnamnesis ")
            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If
            ' COUNT(*) returns one scalar value, which CInt converts to Integer.
            Return CInt(Common.DataHandler.GetScalar(sbSQL.ToString()))
        End Function

        ''' <summary>
        ''' Gets a New ID
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sbSQL As New System.Text.StringBuilder()
            ' NEXTVAL is the PostgreSQL sequence function, so each call advances
            ' PatientAnamnesis_anamnesis_id_seq. The number is consumed even if no insert follows.
            sbSQL.Append("SELECT NEXTVAL('PatientAnamnesis_anamnesis_id_seq')")
            Return CInt(Common.DataHandler.GetScalar(sbSQL.ToString()))

        End Function
    End Class
End Namespace
