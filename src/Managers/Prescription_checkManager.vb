' Reads and writes rows of the prescription_check table by building SQL text and passing it to
' DataHandler. Each result row is mapped column by column onto a Prescription_check object or into
' a typed Prescription_checkTable. GetAll, GetTable and CountAll each add a data_state <> Deleted
' filter and delegate to their ByWhere counterparts, which otherwise return rows in any state;
' GetByPrimaryKey applies that filter itself. Insert and Update check the object's business rules
' and throw before any SQL is built. Insert writes whatever Prescription_check_id the object
' carries, and GetNewID is the member here that produces a fresh key, from a database sequence.
' The full column list appears in five places (three readers, Insert and Update), so a schema
' change has to be made in each of them.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers

    '''<summary>
    '''Prescription_check ビジネスクラスを操作するヘルパークラスです。
    '''</summary>
    Public NotInheritable Class Prescription_checkManager

        '''<summary>
        '''主キーをキーとしてPrescription_checkクラスのインスタンスを取得します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal prescription_check_id As Integer) As Prescription_check
        
            ' Builds one SELECT that matches the key and also excludes rows marked Deleted. A row
            ' whose data_state is Deleted is therefore reported the same way as a key that does
            ' not exist: the caller gets Nothing in both cases and cannot tell them apart from the
            ' return value.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_check WHERE ")
            ' Both the key and the enum in the next clause are rendered by Utility.ToSqlValue, the
            ' same formatter Insert and Update use to write these columns, and are spliced into
            ' the statement text.
            sql.Append(String.Format("prescription_check_id = {0}", Utility.ToSqlValue(prescription_check_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' GetDataTable returns the whole result set at once. Zero rows means either no row
            ' with this key or a row whose data_state is Deleted.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read. prescription_check_id is the key that Update and Delete
            ' also match on, so at most one row is expected; any further rows would be ignored.
            Dim rowData As DataRow = dt.Rows(0)

            Dim obj As New Prescription_check

            ' Columns are looked up by name, so the SELECT * result must contain every column
            ' named in this block, or the DataRow indexer throws ArgumentException. DataRow name
            ' lookup falls back to a case-insensitive match when no exact match exists, which lets
            ' these capitalised names find the lowercase columns used in the SQL text.
            obj.Prescription_check_id = Utility.NullToZero(rowData("Prescription_check_id"))

            ' Identifier columns pass through Utility.NullToZero, flag columns through NullToBool
            ' and the two date columns through NullToDate before assignment. This mapping block is
            ' repeated verbatim in GetByWhere and GetTableByWhere and has to be kept in step with
            ' them.
            obj.Staff_id = Utility.NullToZero(rowData("Staff_id"))

            ' The flags come in five groups of six levels (incompatible drugs, contraindication,
            ' target age, pregnancy/suckle, sex), followed by five single flags. Each column maps
            ' to the boolean property of the same name.
            obj.Incompatible_drugs_level_1_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_1_flag"))

            obj.Incompatible_drugs_level_2_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_2_flag"))

            obj.Incompatible_drugs_level_3_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_3_flag"))

            obj.Incompatible_drugs_level_4_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_4_flag"))

            obj.Incompatible_drugs_level_5_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_5_flag"))

            obj.Incompatible_drugs_level_6_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_6_flag"))

            obj.Contraindication_level_1_flag = Utility.NullToBool(rowData("Contraindication_level_1_flag"))

            obj.Contraindication_level_2_flag = Utility.NullToBool(rowData("Contraindication_level_2_flag"))

            obj.Contraindication_level_3_flag = Utility.NullToBool(rowData("Contraindication_level_3_flag"))

            obj.Contraindication_level_4_flag = Utility.NullToBool(rowData("Contraindication_level_4_flag"))

            obj.Contraindication_level_5_flag = Utility.NullToBool(rowData("Contraindication_level_5_flag"))

            obj.Contraindication_level_6_flag = Utility.NullToBool(rowData("Contraindication_level_6_flag"))

            obj.Target_age_level_1_flag = Utility.NullToBool(rowData("Target_age_level_1_flag"))

            obj.Target_age_level_2_flag = Utility.NullToBool(rowData("Target_age_level_2_flag"))

            obj.Target_age_level_3_flag = Utility.NullToBool(rowData("Target_age_level_3_flag"))

            obj.Target_age_level_4_flag = Utility.NullToBool(rowData("Target_age_level_4_flag"))

            obj.Target_age_level_5_flag = Utility.NullToBool(rowData("Target_age_level_5_flag"))

            obj.Target_age_level_6_flag = Utility.NullToBool(rowData("Target_age_level_6_flag"))

            obj.Pregnancy_suckle_level_1_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_1_flag"))

            obj.Pregnancy_suckle_level_2_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_2_flag"))

            obj.Pregnancy_suckle_level_3_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_3_flag"))

            obj.Pregnancy_suckle_level_4_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_4_flag"))

            obj.Pregnancy_suckle_level_5_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_5_flag"))

            obj.Pregnancy_suckle_level_6_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_6_flag"))

            obj.Sex_level_1_flag = Utility.NullToBool(rowData("Sex_level_1_flag"))

            obj.Sex_level_2_flag = Utility.NullToBool(rowData("Sex_level_2_flag"))

            obj.Sex_level_3_flag = Utility.NullToBool(rowData("Sex_level_3_flag"))

            obj.Sex_level_4_flag = Utility.NullToBool(rowData("Sex_level_4_flag"))

            obj.Sex_level_5_flag = Utility.NullToBool(rowData("Sex_level_5_flag"))

            obj.Sex_level_6_flag = Utility.NullToBool(rowData("Sex_level_6_flag"))

            ' These five single flags follow the level groups in every column list in this class,
            ' including the INSERT column list and the UPDATE SET list.
            obj.Teiou_byoumei_flag = Utility.NullToBool(rowData("Teiou_byoumei_flag"))

            obj.Dosage_flag = Utility.NullToBool(rowData("Dosage_flag"))

            obj.Select_medical_save_flag = Utility.NullToBool(rowData("Select_medical_save_flag"))

            obj.Edit_medical_save_flag = Utility.NullToBool(rowData("Edit_medical_save_flag"))

            obj.Medical_record_save_flag = Utility.NullToBool(rowData("Medical_record_save_flag"))

            ' Base_id and the creation and update audit fields are read back as stored. Update
            ' writes all of them again, so an object loaded here carries the values Update needs
            ' to leave them unchanged.
            obj.Base_id = Utility.NullToZero(rowData("Base_id"))

            obj.Create_date = Utility.NullToDate(rowData("Create_date"))

            obj.Create_user_id = Utility.NullToZero(rowData("Create_user_id"))

            obj.Update_date = Utility.NullToDate(rowData("Update_date"))

            obj.Update_user_id = Utility.NullToZero(rowData("Update_user_id"))

            ' data_state is converted to a number first and then cast to Enums.DataState. CType to
            ' an enum does not check that the number is a defined member, so an unknown stored
            ' value still yields an enum value rather than an error.
            obj.Data_state = CType(Utility.NullToZero(rowData("Data_state")), Enums.DataState)

            ' The returned object is built fresh and has no link to dt. Changing it has no effect
            ' on the database until it is passed to Update.
            Return obj

        End Function

        '''<summary>
        '''Prescription_checkクラスのインスタンスを取得します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Prescription_check)
            ' The deleted filter is the entire WHERE text, so GetAll returns every row whose
            ' data_state is anything other than Deleted. No ORDER BY is added, so rows come back
            ' in whatever order the database returns them.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''<summary>
        '''WHERE句を指定してPrescription_checkクラスのインスタンスを取得します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Prescription_check)
        
            ' whereSQL is inserted verbatim after WHERE, so it must be a complete SQL condition.
            ' It must not be Nothing, because its Length is read. For example, 'staff_id = 7'
            ' produces SELECT * FROM prescription_check WHERE staff_id = 7.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_check")

            ' An empty string means no filter at all. Unlike GetAll, nothing here excludes deleted
            ' rows: a caller who wants only live rows must include the data_state condition in
            ' whereSQL, and an empty whereSQL returns every row in the table.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' An empty result set produces an empty list, never Nothing, so callers can iterate
            ' over the result without a null check.
            Dim res As New List(Of Prescription_check)
            Dim rowData As DataRow
            For Each rowData In dt.Rows
                ' One new object per row. The column mapping below duplicates GetByPrimaryKey's
                ' and must change together with it.
                Dim obj As New Prescription_check

                obj.Prescription_check_id = Utility.NullToZero(rowData("Prescription_check_id"))

                obj.Staff_id = Utility.NullToZero(rowData("Staff_id"))

                obj.Incompatible_drugs_level_1_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_1_flag"))

                obj.Incompatible_drugs_level_2_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_2_flag"))

                obj.Incompatible_drugs_level_3_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_3_flag"))

                obj.Incompatible_drugs_level_4_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_4_flag"))

                obj.Incompatible_drugs_level_5_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_5_flag"))

                obj.Incompatible_drugs_level_6_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_6_flag"))

                obj.Contraindication_level_1_flag = Utility.NullToBool(rowData("Contraindication_level_1_flag"))

                obj.Contraindication_level_2_flag = Utility.NullToBool(rowData("Contraindication_level_2_flag"))

                obj.Contraindication_level_3_flag = Utility.NullToBool(rowData("Contraindication_level_3_flag"))

                obj.Contraindication_level_4_flag = Utility.NullToBool(rowData("Contraindication_level_4_flag"))

                obj.Contraindication_level_5_flag = Utility.NullToBool(rowData("Contraindication_level_5_flag"))

                obj.Contraindication_level_6_flag = Utility.NullToBool(rowData("Contraindication_level_6_flag"))

                obj.Target_age_level_1_flag = Utility.NullToBool(rowData("Target_age_level_1_flag"))

                obj.Target_age_level_2_flag = Utility.NullToBool(rowData("Target_age_level_2_flag"))

                obj.Target_age_level_3_flag = Utility.NullToBool(rowData("Target_age_level_3_flag"))

                obj.Target_age_level_4_flag = Utility.NullToBool(rowData("Target_age_level_4_flag"))

                obj.Target_age_level_5_flag = Utility.NullToBool(rowData("Target_age_level_5_flag"))

                obj.Target_age_level_6_flag = Utility.NullToBool(rowData("Target_age_level_6_flag"))

                obj.Pregnancy_suckle_level_1_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_1_flag"))

                obj.Pregnancy_suckle_level_2_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_2_flag"))

                obj.Pregnancy_suckle_level_3_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_3_flag"))

                obj.Pregnancy_suckle_level_4_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_4_flag"))

                obj.Pregnancy_suckle_level_5_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_5_flag"))

                obj.Pregnancy_suckle_level_6_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_6_flag"))

                obj.Sex_level_1_flag = Utility.NullToBool(rowData("Sex_level_1_flag"))

                obj.Sex_level_2_flag = Utility.NullToBool(rowData("Sex_level_2_flag"))

                obj.Sex_level_3_flag = Utility.NullToBool(rowData("Sex_level_3_flag"))

                obj.Sex_level_4_flag = Utility.NullToBool(rowData("Sex_level_4_flag"))

                obj.Sex_level_5_flag = Utility.NullToBool(rowData("Sex_level_5_flag"))

                obj.Sex_level_6_flag = Utility.NullToBool(rowData("Sex_level_6_flag"))

                obj.Teiou_byoumei_flag = Utility.NullToBool(rowData("Teiou_byoumei_flag"))

                obj.Dosage_flag = Utility.NullToBool(rowData("Dosage_flag"))

                obj.Select_medical_save_flag = Utility.NullToBool(rowData("Select_medical_save_flag"))

                obj.Edit_medical_save_flag = Utility.NullToBool(rowData("Edit_medical_save_flag"))

                obj.Medical_record_save_flag = Utility.NullToBool(rowData("Medical_record_save_flag"))

                obj.Base_id = Utility.NullToZero(rowData("Base_id"))

                obj.Create_date = Utility.NullToDate(rowData("Create_date"))

                obj.Create_user_id = Utility.NullToZero(rowData("Create_user_id"))

                obj.Update_date = Utility.NullToDate(rowData("Update_date"))

                obj.Update_user_id = Utility.NullToZero(rowData("Update_user_id"))

                ' The same unchecked enum cast as in GetByPrimaryKey: any stored number becomes an
                ' Enums.DataState value.
                obj.Data_state = CType(Utility.NullToZero(rowData("Data_state")), Enums.DataState)

                ' Objects are appended in the order the rows arrive from GetDataTable, so the list
                ' order is the query's row order.
                res.Add(obj)

            Next

            Return res

        End Function

        '''<summary>
        '''Prescription_checkクラスのデータテーブルを取得します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Prescription_checkTable
            ' Uses filter text identical to GetAll's, so both return the same rows. The difference
            ' is the shape: a typed Prescription_checkTable instead of a list of objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''<summary>
        '''WHERE句を指定してPrescription_checkクラスのデータテーブルを取得します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Prescription_checkTable
        
            ' Query construction here is the same as in GetByWhere. whereSQL must not be Nothing,
            ' an empty string means no filter, and no deleted filter is added.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_check")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' Rows are copied column by column from the untyped dt into a new typed table rather
            ' than returning dt itself. This is why the result exposes the typed
            ' Prescription_checkRow properties.
            Dim table As New Prescription_checkTable
            Dim rowData As DataRow
            Dim row As Prescription_checkRow
            For Each rowData In dt.Rows
                ' NewPrescription_checkRow only creates a detached row with the table's schema.
                ' The row joins the table when AddPrescription_checkRow is called, after all
                ' columns have been set.
                row = table.NewPrescription_checkRow

                row.Prescription_check_id = Utility.NullToZero(rowData("Prescription_check_id"))

                row.Staff_id = Utility.NullToZero(rowData("Staff_id"))

                row.Incompatible_drugs_level_1_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_1_flag"))

                row.Incompatible_drugs_level_2_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_2_flag"))

                row.Incompatible_drugs_level_3_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_3_flag"))

                row.Incompatible_drugs_level_4_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_4_flag"))

                row.Incompatible_drugs_level_5_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_5_flag"))

                row.Incompatible_drugs_level_6_flag = Utility.NullToBool(rowData("Incompatible_drugs_level_6_flag"))

                row.Contraindication_level_1_flag = Utility.NullToBool(rowData("Contraindication_level_1_flag"))

                row.Contraindication_level_2_flag = Utility.NullToBool(rowData("Contraindication_level_2_flag"))

                row.Contraindication_level_3_flag = Utility.NullToBool(rowData("Contraindication_level_3_flag"))

                row.Contraindication_level_4_flag = Utility.NullToBool(rowData("Contraindication_level_4_flag"))

                row.Contraindication_level_5_flag = Utility.NullToBool(rowData("Contraindication_level_5_flag"))

                row.Contraindication_level_6_flag = Utility.NullToBool(rowData("Contraindication_level_6_flag"))

                row.Target_age_level_1_flag = Utility.NullToBool(rowData("Target_age_level_1_flag"))

                row.Target_age_level_2_flag = Utility.NullToBool(rowData("Target_age_level_2_flag"))

                row.Target_age_level_3_flag = Utility.NullToBool(rowData("Target_age_level_3_flag"))

                row.Target_age_level_4_flag = Utility.NullToBool(rowData("Target_age_level_4_flag"))

                row.Target_age_level_5_flag = Utility.NullToBool(rowData("Target_age_level_5_flag"))

                row.Target_age_level_6_flag = Utility.NullToBool(rowData("Target_age_level_6_flag"))

                row.Pregnancy_suckle_level_1_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_1_flag"))

                row.Pregnancy_suckle_level_2_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_2_flag"))

                row.Pregnancy_suckle_level_3_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_3_flag"))

                row.Pregnancy_suckle_level_4_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_4_flag"))

                row.Pregnancy_suckle_level_5_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_5_flag"))

                row.Pregnancy_suckle_level_6_flag = Utility.NullToBool(rowData("Pregnancy_suckle_level_6_flag"))

                row.Sex_level_1_flag = Utility.NullToBool(rowData("Sex_level_1_flag"))

                row.Sex_level_2_flag = Utility.NullToBool(rowData("Sex_level_2_flag"))

                row.Sex_level_3_flag = Utility.NullToBool(rowData("Sex_level_3_flag"))

                row.Sex_level_4_flag = Utility.NullToBool(rowData("Sex_level_4_flag"))

                row.Sex_level_5_flag = Utility.NullToBool(rowData("Sex_level_5_flag"))

                row.Sex_level_6_flag = Utility.NullToBool(rowData("Sex_level_6_flag"))

                row.Teiou_byoumei_flag = Utility.NullToBool(rowData("Teiou_byoumei_flag"))

                row.Dosage_flag = Utility.NullToBool(rowData("Dosage_flag"))

                row.Select_medical_save_flag = Utility.NullToBool(rowData("Select_medical_save_flag"))

                row.Edit_medical_save_flag = Utility.NullToBool(rowData("Edit_medical_save_flag"))

                row.Medical_record_save_flag = Utility.NullToBool(rowData("Medical_record_save_flag"))

                row.Base_id = Utility.NullToZero(rowData("Base_id"))

                row.Create_date = Utility.NullToDate(rowData("Create_date"))

                row.Create_user_id = Utility.NullToZero(rowData("Create_user_id"))

                row.Update_date = Utility.NullToDate(rowData("Update_date"))

                row.Update_user_id = Utility.NullToZero(rowData("Update_user_id"))

                ' The same unchecked enum cast as in the other two readers.
                row.Data_state = CType(Utility.NullToZero(rowData("Data_state")), Enums.DataState)

                ' A row added to a DataTable this way has RowState Added, not Unchanged.
                ' AcceptChanges is not called, so code that inspects changes on the returned table
                ' will see every row as new.
                table.AddPrescription_checkRow(row)

            Next

            Return table

        End Function

        '''<summary>
        '''Prescription_checkクラスのインスタンスを１件挿入します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Prescription_check)

            ' Validation runs before any SQL is assembled, so an object with broken rules never
            ' reaches the database. The exception message is the text of BrokenRulesList.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' The column list and the VALUES list are matched by position only. There are 43
            ' columns and 43 values in the same order, so adding, removing or reordering a column
            ' means editing both lists at the same position.
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO prescription_check (")
            ' The key column is written from the object's own value rather than left to the
            ' database. GetNewID is where a fresh value for it can be obtained.
            sql.Append("prescription_check_id")
            sql.Append(",staff_id")
            sql.Append(",incompatible_drugs_level_1_flag")
            sql.Append(",incompatible_drugs_level_2_flag")
            sql.Append(",incompatible_drugs_level_3_flag")
            sql.Append(",incompatible_drugs_level_4_flag")
            sql.Append(",incompatible_drugs_level_5_flag")
            sql.Append(",incompatible_drugs_level_6_flag")
            sql.Append(",contraindication_level_1_flag")
            sql.Append(",contraindication_level_2_flag")
            sql.Append(",contraindication_level_3_flag")
            sql.Append(",contraindication_level_4_flag")
            sql.Append(",contraindication_level_5_flag")
            sql.Append(",contraindication_level_6_flag")
            sql.Append(",target_age_level_1_flag")
            sql.Append(",target_age_level_2_flag")
            sql.Append(",target_age_level_3_flag")
            sql.Append(",target_age_level_4_flag")
            sql.Append(",target_age_level_5_flag")
            sql.Append(",target_age_level_6_flag")
            sql.Append(",pregnancy_suckle_level_1_flag")
            sql.Append(",pregnancy_suckle_level_2_flag")
            sql.Append(",pregnancy_suckle_level_3_flag")
            sql.Append(",pregnancy_suckle_level_4_flag")
            sql.Append(",pregnancy_suckle_level_5_flag")
            sql.Append(",pregnancy_suckle_level_6_flag")
            sql.Append(",sex_level_1_flag")
            sql.Append(",sex_level_2_flag")
            sql.Append(",sex_level_3_flag")
            sql.Append(",sex_level_4_flag")
            sql.Append(",sex_level_5_flag")
            sql.Append(",sex_level_6_flag")
            sql.Append(",teiou_byoumei_flag")
            sql.Append(",dosage_flag")
            sql.Append(",select_medical_save_flag")
            sql.Append(",edit_medical_save_flag")
            sql.Append(",medical_record_save_flag")
            sql.Append(",base_id")
            ' The audit columns are written from whatever the object holds. Nothing in this method
            ' stamps the current time or user.
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Each value is rendered by Utility.ToSqlValue and joined with a comma and a space.
            ' The first value has no leading separator, which keeps the number of separators equal
            ' to that in the column list.
            sql.Append(Utility.ToSqlValue(biz.Prescription_check_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_1_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_2_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_3_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_4_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_5_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Incompatible_drugs_level_6_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_1_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_2_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_3_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_4_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_5_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Contraindication_level_6_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_1_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_2_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_3_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_4_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_5_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Target_age_level_6_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_1_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_2_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_3_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_4_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_5_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Pregnancy_suckle_level_6_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_1_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_2_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_3_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_4_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_5_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Sex_level_6_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Teiou_byoumei_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Dosage_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Select_medical_save_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Edit_medical_save_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Medical_record_save_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            ' Data_state is passed as the enum itself, in the same way the readers pass
            ' Enums.DataState.Deleted to ToSqlValue. The stored value and the readers' filter are
            ' therefore produced by the same formatter.
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' The completed text is handed to DataHandler.Insert as a single statement.
            DataHandler.Insert(sql.ToString)

        End Sub

        '''<summary>
        '''Prescription_checkクラスのインスタンスを１件更新します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Prescription_check)

            ' The same validation gate as in Insert: nothing is sent to the database for an
            ' invalid object.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id. The object must therefore carry its stored creation values, for
            ' example by having been loaded through GetByPrimaryKey, or those columns are replaced
            ' with whatever the object holds.
            Dim sql As New StringBuilder
            sql.Append("UPDATE prescription_check SET ")
            ' AppendLine puts each assignment on its own line. The newline is only whitespace to
            ' SQL, and the leading comma on each later assignment keeps the SET list well-formed.
            sql.AppendLine(String.Format("staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_1_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_1_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_2_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_2_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_3_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_3_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_4_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_4_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_5_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_5_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_6_flag = {0}", Utility.ToSqlValue(biz.Incompatible_drugs_level_6_flag)))
            sql.AppendLine(String.Format(", contraindication_level_1_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_1_flag)))
            sql.AppendLine(String.Format(", contraindication_level_2_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_2_flag)))
            sql.AppendLine(String.Format(", contraindication_level_3_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_3_flag)))
            sql.AppendLine(String.Format(", contraindication_level_4_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_4_flag)))
            sql.AppendLine(String.Format(", contraindication_level_5_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_5_flag)))
            sql.AppendLine(String.Format(", contraindication_level_6_flag = {0}", Utility.ToSqlValue(biz.Contraindication_level_6_flag)))
            sql.AppendLine(String.Format(", target_age_level_1_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_1_flag)))
            sql.AppendLine(String.Format(", target_age_level_2_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_2_flag)))
            sql.AppendLine(String.Format(", target_age_level_3_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_3_flag)))
            sql.AppendLine(String.Format(", target_age_level_4_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_4_flag)))
            sql.AppendLine(String.Format(", target_age_level_5_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_5_flag)))
            sql.AppendLine(String.Format(", target_age_level_6_flag = {0}", Utility.ToSqlValue(biz.Target_age_level_6_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_1_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_1_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_2_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_2_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_3_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_3_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_4_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_4_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_5_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_5_flag)))
            sql.AppendLine(String.Format(", pregnancy_suckle_level_6_flag = {0}", Utility.ToSqlValue(biz.Pregnancy_suckle_level_6_flag)))
            sql.AppendLine(String.Format(", sex_level_1_flag = {0}", Utility.ToSqlValue(biz.Sex_level_1_flag)))
            sql.AppendLine(String.Format(", sex_level_2_flag = {0}", Utility.ToSqlValue(biz.Sex_level_2_flag)))
            sql.AppendLine(String.Format(", sex_level_3_flag = {0}", Utility.ToSqlValue(biz.Sex_level_3_flag)))
            sql.AppendLine(String.Format(", sex_level_4_flag = {0}", Utility.ToSqlValue(biz.Sex_level_4_flag)))
            sql.AppendLine(String.Format(", sex_level_5_flag = {0}", Utility.ToSqlValue(biz.Sex_level_5_flag)))
            sql.AppendLine(String.Format(", sex_level_6_flag = {0}", Utility.ToSqlValue(biz.Sex_level_6_flag)))
            sql.AppendLine(String.Format(", teiou_byoumei_flag = {0}", Utility.ToSqlValue(biz.Teiou_byoumei_flag)))
            sql.AppendLine(String.Format(", dosage_flag = {0}", Utility.ToSqlValue(biz.Dosage_flag)))
            sql.AppendLine(String.Format(", select_medical_save_flag = {0}", Utility.ToSqlValue(biz.Select_medical_save_flag)))
            sql.AppendLine(String.Format(", edit_medical_save_flag = {0}", Utility.ToSqlValue(biz.Edit_medical_save_flag)))
            sql.AppendLine(String.Format(", medical_record_save_flag = {0}", Utility.ToSqlValue(biz.Medical_record_save_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' data_state is written like any other column. Setting Data_state to Deleted and
            ' calling Update therefore hides the row from GetByPrimaryKey, GetAll, GetTable and
            ' CountAll, while the ByWhere methods can still reach it.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched by the object's key. Because SET does not include
            ' prescription_check_id, the key cannot be changed through Update.
            sql.Append(String.Format(" WHERE prescription_check_id = {0}", Utility.ToSqlValue(biz.Prescription_check_id)))

            DataHandler.Update(sql.ToString)

        End Sub

        '''<summary>
        '''主キーをキーとしてPrescription_checkクラスのインスタンスを１件削除します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal prescription_check_id As Integer)

            ' Removes the row physically, whatever its data_state. The readers, by contrast, only
            ' hide rows marked Deleted, so a row removed here is gone even from the ByWhere
            ' methods.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM prescription_check WHERE ")
            sql.Append(String.Format("prescription_check_id = {0}", Utility.ToSqlValue(prescription_check_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        '''<summary>
        '''WHERE句を指定してPrescription_checkクラスのインスタンスを削除します。
        '''</summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' WHERE is always appended, with whereSQL inserted verbatim and without the empty
            ' check the readers have, so the caller must pass a non-empty condition. For example,
            ' 'base_id = 3' produces DELETE FROM prescription_check WHERE base_id = 3, and every
            ' matching row is removed whatever its data_state.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM prescription_check")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        '''<summary>
        '''総レコード数を取得します。
        '''</summary>
        Public Shared Function CountAll() As Integer
            ' Counts exactly the rows GetAll and GetTable return, because it passes the identical
            ' filter text.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '''<summary>
        '''条件を指定してレコード件数を取得します。
        '''</summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            
            ' The table name is followed by a space and WHERE brings another, so the text contains
            ' two spaces there, which SQL ignores. An empty whereSQL counts every row, deleted
            ' ones included. 'staff_id = 7' produces SELECT COUNT(*) FROM prescription_check
            ' WHERE staff_id = 7.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM prescription_check ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' CInt converts the boxed scalar whatever numeric type the provider returns. A 64-bit
            ' count is accepted as long as it fits in Integer; a larger count raises
            ' OverflowException.
            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

        '''<summary>
        '''テーブル内の新しいIDを返します。
        '''</summary>
        Public Shared Function GetNewID() As Integer

            ' NEXTVAL advances the named sequence and returns its new value. Each call consumes a
            ' number even if no insert follows, so gaps in prescription_check_id are to be
            ' expected.
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('prescription_check_prescription_check_id_seq')")

            ' The sequence value is converted with CInt, so a value above Integer.MaxValue would
            ' raise OverflowException here rather than returning a wrapped key.
            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function


    End Class

End Namespace
