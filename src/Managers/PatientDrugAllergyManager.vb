Namespace Managers

    ''' <summary>
    ''' PatientDrugAllergy Manager
    ''' </summary>
    Public NotInheritable Class PatientDrugAllergyManager
        ''' <summary>
        ''' Only Shared members are declared here and there is no instance state, so constructing
        ''' the class gives nothing beyond what PatientDrugAllergyManager.X already reaches.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Retreives PatientDrugAllergy Object by Primary Key parameter(s)
        ''' </summary>
        ''' <param name="drug_allergy_id">Original data type was Int32</param>
        ''' <returns>Single PatientDrugAllergy Object</returns>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal drug_allergy_id As Integer) As Business.PatientDrugAllergy
            ' The SELECT is assembled as text. The id and the Deleted state are formatted by
            ' Common.Utility.ToSqlValue before being placed into it.
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientDrugAllergy WHERE ")
            sbSQL.Append(String.Format("drug_allergy_id = {0}", Common.Utility.ToSqlValue(drug_allergy_id)))
            ' Records marked DataState.Deleted are filtered out, so a soft-deleted allergy looks
            ' the same to callers as a nonexistent one: both return Nothing.
            sbSQL.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            ' An unmatched id returns Nothing instead of raising, so every caller needs a null
            ' check.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only row zero is used. drug_allergy_id is the key being matched, so one row is
            ' expected, and extras would be dropped silently.
            Dim dr As DataRow = dt.Rows(0)

            ' Pull the data from the database and create a new busines object
            ' will begin with the datatypes
            Dim busPatientDrugAllergy As New Business.PatientDrugAllergy
            ' Each column is looked up by name, so the query result must include all of these
            ' columns or the DataRow indexer throws. Numbers, text and dates pass through
            ' NullToZero, NullToString and NullToDate.
            busPatientDrugAllergy.Drug_allergy_id = Common.Utility.NullToZero(dr("Drug_allergy_id"))
            busPatientDrugAllergy.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            busPatientDrugAllergy.Drug_code = Common.Utility.NullToString(dr("Drug_code"))
            busPatientDrugAllergy.Input_date = Common.Utility.NullToDate(dr("Input_date"))
            busPatientDrugAllergy.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            busPatientDrugAllergy.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            busPatientDrugAllergy.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            busPatientDrugAllergy.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            busPatientDrugAllergy.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            busPatientDrugAllergy.Data_state = Common.Utility.NullToZero(dr("Data_state"))

            Return busPatientDrugAllergy
        End Function

        ''' <summary>
        ''' Retrieves PatientDrugAllergy Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.PatientDrugAllergy)
            ' This delegates to GetByWhere, with the soft-delete condition as the entire WHERE
            ' clause.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves Patient Drug Allergy Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.PatientDrugAllergy)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientDrugAllergy")

            ' The fragment is used exactly as passed and no data_state test is added, so deleted
            ' records are returned unless whereSQL excludes them. For example, "drug_code = 'X'"
            ' gives SELECT * FROM PatientDrugAllergy WHERE drug_code = 'X', and "" selects every
            ' row. A Nothing argument fails on .Length.
            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            Dim lstPatientDrugAllergy As New List(Of Business.PatientDrugAllergy)
            ' This mapping is duplicated in GetByPrimaryKey and GetTableByWhere, so a schema
            ' change must be applied to all three. No rows gives an empty list.
            For Each dr As DataRow In dt.Rows
                Dim busPatientDrugAllergy As New Business.PatientDrugAllergy
                busPatientDrugAllergy.Drug_allergy_id = Common.Utility.NullToZero(dr("Drug_allergy_id"))
                busPatientDrugAllergy.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
                busPatientDrugAllergy.Drug_code = Common.Utility.NullToString(dr("Drug_code"))
                busPatientDrugAllergy.Input_date = Common.Utility.NullToDate(dr("Input_date"))
                busPatientDrugAllergy.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                busPatientDrugAllergy.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                busPatientDrugAllergy.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                busPatientDrugAllergy.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                busPatientDrugAllergy.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                busPatientDrugAllergy.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                lstPatientDrugAllergy.Add(busPatientDrugAllergy)
            Next
            Return lstPatientDrugAllergy
        End Function

        ''' <summary>
        ''' Retrieves PatientDrugAllergy Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Schema.PatientDrugAllergyTable
            ' Same rows as GetAll, returned as a typed Schema table for data binding rather than
            ' as a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Retrieves Patient Drug Allergy Objects from the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.PatientDrugAllergyTable
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("SELECT * FROM PatientDrugAllergy")

            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sbSQL.ToString())

            Dim tblPatientDrugAllergy As New Schema.PatientDrugAllergyTable
            For Each dr As DataRow In dt.Rows
                ' NewPatientDrugAllergyRow gives a row shaped by the typed table. The row is not
                ' part of the table until AddPatientDrugAllergyRow is called below.
                Dim row As Schema.PatientDrugAllergyRow = tblPatientDrugAllergy.NewPatientDrugAllergyRow()
                row.Drug_allergy_id = Common.Utility.NullToZero(dr("Drug_allergy_id"))
                row.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
                row.Drug_code = Common.Utility.NullToString(dr("Drug_code"))
                row.Input_date = Common.Utility.NullToDate(dr("Input_date"))
                row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                tblPatientDrugAllergy.AddPatientDrugAllergyRow(row)
            Next
            Return tblPatientDrugAllergy
        End Function

        ''' <summary>
        ''' Insert class into database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.PatientDrugAllergy)

            'Run through business rules and see if the object is valid
            If Not biz.IsValid Then
                ' The business rules are checked first, so an invalid object is rejected before
                ' any SQL exists. The broken-rule text becomes the exception message.
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sbSQL As New System.Text.StringBuilder
            ' Columns and VALUES pair up by position. Any column change must be applied to both
            ' lists in the same order.
            sbSQL.Append("INSERT INTO PatientDrugAllergy (")
            sbSQL.Append("drug_allergy_id")
            sbSQL.Append(",patient_id")
            sbSQL.Append(",drug_code")
            sbSQL.Append(",input_date")
            sbSQL.Append(",base_id")
            sbSQL.Append(",create_date")
            sbSQL.Append(",create_user_id")
            sbSQL.Append(",update_date")
            sbSQL.Append(",update_user_id")
            sbSQL.Append(",data_state")
            sbSQL.Append(")")
            sbSQL.Append(" VALUES (")
            ' The key is taken from the object, not generated by the database during the insert,
            ' so it has to be assigned before calling. GetNewID supplies sequence values.
            sbSQL.Append(Common.Utility.ToSqlValue(biz.Drug_allergy_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Patient_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Drug_code))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Input_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            sbSQL.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            sbSQL.Append(")")

            ' No value comes back, so the row's key is exactly the one the object held when passed
            ' in.
            Common.DataHandler.Insert(sbSQL.ToString())
        End Sub


        ''' <summary>
        ''' Update class in the database
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.PatientDrugAllergy)

            'Run through business rules and see if the object is valid
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("UPDATE PatientDrugAllergy SET ")
            ' All non-key columns are rewritten, creation fields included, so an object lacking
            ' its stored create_date and create_user_id would overwrite them. The line breaks from
            ' AppendLine are plain whitespace to SQL.
            sbSQL.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
            sbSQL.AppendLine(String.Format(", drug_code = {0}", Common.Utility.ToSqlValue(biz.Drug_code)))
            sbSQL.AppendLine(String.Format(", input_date = {0}", Common.Utility.ToSqlValue(biz.Input_date)))
            sbSQL.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sbSQL.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sbSQL.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            sbSQL.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sbSQL.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            sbSQL.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The row is chosen by drug_allergy_id alone, regardless of data_state. Because the
            ' key is not in SET, it cannot be changed here.
            sbSQL.Append(String.Format(" WHERE drug_allergy_id = {0}", Common.Utility.ToSqlValue(biz.Drug_allergy_id)))
            Common.DataHandler.Update(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Delete PatientDrugAllergy from database by primary key parameter(s)
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal drug_allergy_id As Integer)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("DELETE FROM PatientDrugAllergy WHERE ")
            ' This is a physical delete regardless of data_state, in contrast to the reads, which
            ' merely skip rows marked Deleted.
            sbSQL.Append(String.Format("drug_allergy_id = {0}", Common.Utility.ToSqlValue(drug_allergy_id)))
            Common.DataHandler.Delete(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Delete PatientDrugAllergy from database by searchSQL Parameter
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sbSQL As New System.Text.StringBuilder
            sbSQL.Append("DELETE FROM PatientDrugAllergy")
            ' WHERE is always appended, unlike in GetByWhere and CountByWhere, so whereSQL must be
            ' a condition. It is inserted as written.
            sbSQL.Append(String.Format(" WHERE {0}", whereSQL))
            Common.DataHandler.Delete(sbSQL.ToString())
        End Sub

        ''' <summary>
        ''' Returns a count of all instances
        ''' </summary>
        ''' <returns>Integer Count</returns>
        Public Shared Function CountAll() As Integer
            ' This applies the same filter as GetAll, so the count matches GetAll().Count when
            ' nothing changes between the calls.
            Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns a count of the specified where
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sbSQL As New System.Text.StringBuilder()
            ' The trailing space plus " WHERE " leaves a double space, which SQL ignores. With an
            ' empty whereSQL, all rows are counted, including deleted ones.
            sbSQL.Append("SELECT COUNT(*) FROM PatientDrugAllergy ")
            If whereSQL.Length > 0 Then
                sbSQL.Append(" WHERE ")
                sbSQL.Append(whereSQL)
            End If
            ' The single COUNT(*) value is converted to Integer with CInt.
            Return CInt(Common.DataHandler.GetScalar(sbSQL.ToString()))
        End Function

        ''' <summary>
        ''' Gets a New ID
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sbSQL As New System.Text.StringBuilder()
            ' PostgreSQL's NEXTVAL advances PatientDrugAllergy_drug_allergy_id_seq on every call,
            ' so a number fetched but never inserted is simply skipped.
            sbSQL.Append("SELECT NEXTVAL('PatientDrugAllergy_drug_allergy_id_seq')")
            Return CInt(Common.DataHandler.GetScalar(sbSQL.ToString()))

        End Function
    End Class
End Namespace
