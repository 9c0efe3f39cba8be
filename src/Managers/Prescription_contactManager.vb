Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Maps rows of the prescription_contact table to Prescription_contact objects or a
    ''' Prescription_contactTable, and writes them back with SQL text built by string concatenation.
    ''' Every member is Shared, and the DataObjectMethodAttribute marks let a data-source control
    ''' find the select, insert, update and delete methods. Reads hide rows whose data_state equals
    ''' Enums.DataState.Deleted unless the caller supplies its own WHERE clause. Insert needs an id
    ''' from GetNewID and a per-patient sequence from GetNewSeq.
    ''' </summary>
    Public NotInheritable Class Prescription_contactManager

        ''' <summary>
        ''' The class holds no state, so creating an instance adds nothing over calling the Shared
        ''' methods directly.
        ''' </summary>
        Public Sub New()
        End Sub

#Region " Methods "

        ''' <summary>
        ''' Returns a Prescription_contact object filled with the data taken from the DB based on a given prescription_contact_id
        ''' </summary>
        ''' <param name="prescription_contact_id">A Int32 object containing the Prescription_contact_id of the object to retrieve</param>
        ''' <returns>An object filled with the DB data</returns>        
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal prescription_contact_id As Integer) As Prescription_contact

            ' The query is built as plain text: the key and the Deleted state are formatted by
            ' Utility.ToSqlValue and spliced into the statement.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM prescription_contact WHERE ")
            sql.Append(String.Format("prescription_contact_id = {0}", Utility.ToSqlValue(prescription_contact_id)))
            ' A row with this id whose data_state is Deleted is filtered out here, so the caller
            ' gets Nothing for it exactly as for an id that does not exist.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' The caller must check for Nothing. When rows come back, only the first is used,
            ' because the id is expected to pick out a single record.
            If dt.Rows.Count = 0 Then Return Nothing

            Dim dr As DataRow = dt.Rows(0)

            Dim biz As New Prescription_contact()

            ' Column names are written with a capital first letter while the SQL uses lower case;
            ' DataColumnCollection lookup falls back to a case-insensitive match, which is why
            ' these lookups find the columns. This column-to-property mapping is repeated in
            ' GetByWhere and GetTableByWhere, so a new or renamed column must be changed in all
            ' three places.
            biz.Prescription_contact_id = Utility.NullToZero(dr("Prescription_contact_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
            biz.Prescription_contact_seq = Utility.NullToZero(dr("Prescription_contact_seq"))
            biz.Limit_date = Utility.NullToDate(dr("Limit_date"))
            biz.Docter_id = Utility.NullToZero(dr("Docter_id"))
            biz.Comment = Utility.NullToString(dr("Comment"))
            biz.Goods_name_r_1 = Utility.NullToString(dr("Goods_name_r_1"))
            biz.Goods_name_l_1 = Utility.NullToString(dr("Goods_name_l_1"))
            biz.Bc_r_1 = Utility.NullToString(dr("Bc_r_1"))
            biz.Pwr_r_1 = Utility.NullToString(dr("Pwr_r_1"))
            biz.Size_r_1 = Utility.NullToString(dr("Size_r_1"))
            biz.Add_c_r_1 = Utility.NullToString(dr("Add_c_r_1"))
            biz.Ax_r_1 = Utility.NullToString(dr("Ax_r_1"))
            biz.Bc_l_1 = Utility.NullToString(dr("Bc_l_1"))
            biz.Pwr_l_1 = Utility.NullToString(dr("Pwr_l_1"))
            biz.Size_l_1 = Utility.NullToString(dr("Size_l_1"))
            biz.Add_c_l_1 = Utility.NullToString(dr("Add_c_l_1"))
            biz.Ax_l_1 = Utility.NullToString(dr("Ax_l_1"))
            biz.Goods_name_r_2 = Utility.NullToString(dr("Goods_name_r_2"))
            biz.Goods_name_l_2 = Utility.NullToString(dr("Goods_name_l_2"))
            biz.Bc_r_2 = Utility.NullToString(dr("Bc_r_2"))
            biz.Pwr_r_2 = Utility.NullToString(dr("Pwr_r_2"))
            biz.Size_r_2 = Utility.NullToString(dr("Size_r_2"))
            biz.Add_c_r_2 = Utility.NullToString(dr("Add_c_r_2"))
            biz.Ax_r_2 = Utility.NullToString(dr("Ax_r_2"))
            biz.Bc_l_2 = Utility.NullToString(dr("Bc_l_2"))
            biz.Pwr_l_2 = Utility.NullToString(dr("Pwr_l_2"))
            biz.Size_l_2 = Utility.NullToString(dr("Size_l_2"))
            biz.Add_c_l_2 = Utility.NullToString(dr("Add_c_l_2"))
            biz.Ax_l_2 = Utility.NullToString(dr("Ax_l_2"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The integer from the row is cast straight to Enums.DataState. CType does not check
            ' enum membership, so a stored number with no matching member still comes through as
            ' that raw value.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            Return biz

        End Function

        ''' <summary>
        ''' Returns a List of Prescription_contact objects filled with the data taken from the DB
        ''' </summary>
        ''' <returns>A List of filled objects</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Prescription_contact)

            ' Same as calling GetByWhere with the non-Deleted filter, so soft-deleted rows never
            ' appear in this list.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Returns a List of Prescription_contact objects filled with the data taken from the DB based on a given WHERE clause
        ''' </summary>
        ''' <param name="whereSQL">A String object containing a valid T-SQL WHERE clause</param>
        ''' <returns>A List of filled objects</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Prescription_contact)

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM prescription_contact")

            ' whereSQL must not be Nothing, because reading .Length on Nothing throws. An empty
            ' string adds no WHERE at all and returns every row, Deleted ones included, unlike
            ' GetAll.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The clause is appended verbatim, so the caller is responsible for its SQL syntax
                ' and for any quoting of values inside it.
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim bizCollection As New List(Of Prescription_contact)

            ' When no row matches, the loop never runs and the method returns an empty list, not
            ' Nothing, unlike GetByPrimaryKey.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Prescription_contact()

                ' The field-by-field copy must stay identical to GetByPrimaryKey, so that an
                ' object loaded either way carries the same values.
                biz.Prescription_contact_id = Utility.NullToZero(dr("Prescription_contact_id"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
                biz.Prescription_contact_seq = Utility.NullToZero(dr("Prescription_contact_seq"))
                biz.Limit_date = Utility.NullToDate(dr("Limit_date"))
                biz.Docter_id = Utility.NullToZero(dr("Docter_id"))
                biz.Comment = Utility.NullToString(dr("Comment"))
                biz.Goods_name_r_1 = Utility.NullToString(dr("Goods_name_r_1"))
                biz.Goods_name_l_1 = Utility.NullToString(dr("Goods_name_l_1"))
                biz.Bc_r_1 = Utility.NullToString(dr("Bc_r_1"))
                biz.Pwr_r_1 = Utility.NullToString(dr("Pwr_r_1"))
                biz.Size_r_1 = Utility.NullToString(dr("Size_r_1"))
                biz.Add_c_r_1 = Utility.NullToString(dr("Add_c_r_1"))
                biz.Ax_r_1 = Utility.NullToString(dr("Ax_r_1"))
                biz.Bc_l_1 = Utility.NullToString(dr("Bc_l_1"))
                biz.Pwr_l_1 = Utility.NullToString(dr("Pwr_l_1"))
                biz.Size_l_1 = Utility.NullToString(dr("Size_l_1"))
                biz.Add_c_l_1 = Utility.NullToString(dr("Add_c_l_1"))
                biz.Ax_l_1 = Utility.NullToString(dr("Ax_l_1"))
                biz.Goods_name_r_2 = Utility.NullToString(dr("Goods_name_r_2"))
                biz.Goods_name_l_2 = Utility.NullToString(dr("Goods_name_l_2"))
                biz.Bc_r_2 = Utility.NullToString(dr("Bc_r_2"))
                biz.Pwr_r_2 = Utility.NullToString(dr("Pwr_r_2"))
                biz.Size_r_2 = Utility.NullToString(dr("Size_r_2"))
                biz.Add_c_r_2 = Utility.NullToString(dr("Add_c_r_2"))
                biz.Ax_r_2 = Utility.NullToString(dr("Ax_r_2"))
                biz.Bc_l_2 = Utility.NullToString(dr("Bc_l_2"))
                biz.Pwr_l_2 = Utility.NullToString(dr("Pwr_l_2"))
                biz.Size_l_2 = Utility.NullToString(dr("Size_l_2"))
                biz.Add_c_l_2 = Utility.NullToString(dr("Add_c_l_2"))
                biz.Ax_l_2 = Utility.NullToString(dr("Ax_l_2"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' The same unchecked enum cast as in GetByPrimaryKey applies here.
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                ' A new object is built for each row, so the list items share no state with each
                ' other or with the DataTable.
                bizCollection.Add(biz)

            Next

            Return bizCollection

        End Function

        ''' <summary>
        ''' Returns a filled Prescription_contactTable object containing the data taken from the DB
        ''' </summary>
        ''' <returns>A filled Prescription_contactTable object</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Prescription_contactTable

            ' Mirrors GetAll but returns the typed table. It passes the same non-Deleted filter,
            ' so GetAll and GetTable see the same rows.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Returns a filled Prescription_contactTable object containing the data taken from the DB based on a given WHERE clause
        ''' </summary>
        ''' <param name="whereSQL">A String object containing a valid T-SQL WHERE clause</param>
        ''' <returns>A filled Prescription_contactTable object</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Prescription_contactTable

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM prescription_contact")

            ' Same rules as GetByWhere: Nothing throws, and an empty string returns all rows
            ' including Deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Prescription_contactTable()
            Dim row As Prescription_contactRow

            For Each dr As DataRow In dt.Rows
                ' The row comes from the target table so that it has that table's schema. It is
                ' filled completely before AddPrescription_contactRow attaches it below.
                row = table.NewPrescription_contactRow()

                ' This is the third copy of the column mapping and must be kept in step with
                ' GetByPrimaryKey and GetByWhere.
                row.Prescription_contact_id = Utility.NullToZero(dr("Prescription_contact_id"))
                row.Patient_id = Utility.NullToZero(dr("Patient_id"))
                row.Examination_date = Utility.NullToDate(dr("Examination_date"))
                row.Prescription_contact_seq = Utility.NullToZero(dr("Prescription_contact_seq"))
                row.Limit_date = Utility.NullToDate(dr("Limit_date"))
                row.Docter_id = Utility.NullToZero(dr("Docter_id"))
                row.Comment = Utility.NullToString(dr("Comment"))
                row.Goods_name_r_1 = Utility.NullToString(dr("Goods_name_r_1"))
                row.Goods_name_l_1 = Utility.NullToString(dr("Goods_name_l_1"))
                row.Bc_r_1 = Utility.NullToString(dr("Bc_r_1"))
                row.Pwr_r_1 = Utility.NullToString(dr("Pwr_r_1"))
                row.Size_r_1 = Utility.NullToString(dr("Size_r_1"))
                row.Add_c_r_1 = Utility.NullToString(dr("Add_c_r_1"))
                row.Ax_r_1 = Utility.NullToString(dr("Ax_r_1"))
                row.Bc_l_1 = Utility.NullToString(dr("Bc_l_1"))
                row.Pwr_l_1 = Utility.NullToString(dr("Pwr_l_1"))
                row.Size_l_1 = Utility.NullToString(dr("Size_l_1"))
                row.Add_c_l_1 = Utility.NullToString(dr("Add_c_l_1"))
                row.Ax_l_1 = Utility.NullToString(dr("Ax_l_1"))
                row.Goods_name_r_2 = Utility.NullToString(dr("Goods_name_r_2"))
                row.Goods_name_l_2 = Utility.NullToString(dr("Goods_name_l_2"))
                row.Bc_r_2 = Utility.NullToString(dr("Bc_r_2"))
                row.Pwr_r_2 = Utility.NullToString(dr("Pwr_r_2"))
                row.Size_r_2 = Utility.NullToString(dr("Size_r_2"))
                row.Add_c_r_2 = Utility.NullToString(dr("Add_c_r_2"))
                row.Ax_r_2 = Utility.NullToString(dr("Ax_r_2"))
                row.Bc_l_2 = Utility.NullToString(dr("Bc_l_2"))
                row.Pwr_l_2 = Utility.NullToString(dr("Pwr_l_2"))
                row.Size_l_2 = Utility.NullToString(dr("Size_l_2"))
                row.Add_c_l_2 = Utility.NullToString(dr("Add_c_l_2"))
                row.Ax_l_2 = Utility.NullToString(dr("Ax_l_2"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

                ' Adding the row after all of its fields are set means the table never holds a
                ' half-filled row.
                table.AddPrescription_contactRow(row)
            Next

            Return table

        End Function

        ''' <summary>
        ''' Saves a given Prescription_contact object to the DB
        ''' </summary>
        ''' <param name="biz">A valid Prescription_contact object filled with its data</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Prescription_contact)

            'Validation
            If Not biz.IsValid Then
                ' Nothing reaches the database when validation fails. The exception message is the
                ' text of BrokenRulesList, so callers can show it as the reason.
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder


            ' Column names here and values below are matched only by position: 37 columns, then 37
            ' values in the same order. Adding, removing or reordering one list without the other
            ' shifts every later value into the wrong column.
            sql.Append("INSERT INTO prescription_contact (")
            sql.Append("prescription_contact_id")
            sql.Append(",patient_id")
            sql.Append(",examination_date")
            sql.Append(",prescription_contact_seq")
            sql.Append(",limit_date")
            sql.Append(",docter_id")
            sql.Append(",comment")
            sql.Append(",goods_name_r_1")
            sql.Append(",goods_name_l_1")
            sql.Append(",bc_r_1")
            sql.Append(",pwr_r_1")
            sql.Append(",size_r_1")
            sql.Append(",add_c_r_1")
            sql.Append(",ax_r_1")
            sql.Append(",bc_l_1")
            sql.Append(",pwr_l_1")
            sql.Append(",size_l_1")
            sql.Append(",add_c_l_1")
            sql.Append(",ax_l_1")
            sql.Append(",goods_name_r_2")
            sql.Append(",goods_name_l_2")
            sql.Append(",bc_r_2")
            sql.Append(",pwr_r_2")
            sql.Append(",size_r_2")
            sql.Append(",add_c_r_2")
            sql.Append(",ax_r_2")
            sql.Append(",bc_l_2")
            sql.Append(",pwr_l_2")
            sql.Append(",size_l_2")
            sql.Append(",add_c_l_2")
            sql.Append(",ax_l_2")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written from the object, not generated by the INSERT. The caller must set
            ' Prescription_contact_id first, for example from GetNewID, or the statement carries
            ' whatever value the object holds.
            sql.Append(Utility.ToSqlValue(biz.Prescription_contact_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Examination_date))
            ' The sequence value is also taken as supplied; GetNewSeq is the method that computes
            ' the next free number for a patient and examination date.
            sql.Append(", " & Utility.ToSqlValue(biz.Prescription_contact_seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Limit_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Docter_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Comment))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_name_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_name_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Bc_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Pwr_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Size_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Add_c_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Ax_r_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Bc_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Pwr_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Size_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Add_c_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Ax_l_1))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_name_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Goods_name_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Bc_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Pwr_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Size_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Add_c_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Ax_r_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Bc_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Pwr_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Size_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Add_c_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Ax_l_2))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            ' Data_state goes through ToSqlValue like every other field; insert the object with
            ' the state it should have, because the reads filter on this column.
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' The finished statement is handed to DataHandler in one call, so all columns are
            ' written by a single INSERT.
            DataHandler.Insert(sql.ToString)

        End Sub

        ''' <summary>
        ''' Updates the DB with a given Prescription_contact object data
        ''' </summary>
        ''' <param name="biz">A valid Prescription_contact object filled with its data</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Prescription_contact)

            'Validation
            If Not biz.IsValid Then
                ' This is the same validation gate as Insert: an invalid object throws before any
                ' SQL is built.
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            ' prescription_contact_id is deliberately left out of SET because it is the row
            ' selector in the WHERE clause below; changing an object's id and calling Update
            ' targets a different row, not a renamed one.
            sql.Append("UPDATE prescription_contact SET ")
            ' AppendLine puts a line break after each assignment. SQL treats that as whitespace,
            ' and the leading commas keep the list well formed.
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
            sql.AppendLine(String.Format(", prescription_contact_seq = {0}", Utility.ToSqlValue(biz.Prescription_contact_seq)))
            sql.AppendLine(String.Format(", limit_date = {0}", Utility.ToSqlValue(biz.Limit_date)))
            sql.AppendLine(String.Format(", docter_id = {0}", Utility.ToSqlValue(biz.Docter_id)))
            sql.AppendLine(String.Format(", comment = {0}", Utility.ToSqlValue(biz.Comment)))
            sql.AppendLine(String.Format(", goods_name_r_1 = {0}", Utility.ToSqlValue(biz.Goods_name_r_1)))
            sql.AppendLine(String.Format(", goods_name_l_1 = {0}", Utility.ToSqlValue(biz.Goods_name_l_1)))
            sql.AppendLine(String.Format(", bc_r_1 = {0}", Utility.ToSqlValue(biz.Bc_r_1)))
            sql.AppendLine(String.Format(", pwr_r_1 = {0}", Utility.ToSqlValue(biz.Pwr_r_1)))
            sql.AppendLine(String.Format(", size_r_1 = {0}", Utility.ToSqlValue(biz.Size_r_1)))
            sql.AppendLine(String.Format(", add_c_r_1 = {0}", Utility.ToSqlValue(biz.Add_c_r_1)))
            sql.AppendLine(String.Format(", ax_r_1 = {0}", Utility.ToSqlValue(biz.Ax_r_1)))
            sql.AppendLine(String.Format(", bc_l_1 = {0}", Utility.ToSqlValue(biz.Bc_l_1)))
            sql.AppendLine(String.Format(", pwr_l_1 = {0}", Utility.ToSqlValue(biz.Pwr_l_1)))
            sql.AppendLine(String.Format(", size_l_1 = {0}", Utility.ToSqlValue(biz.Size_l_1)))
            sql.AppendLine(String.Format(", add_c_l_1 = {0}", Utility.ToSqlValue(biz.Add_c_l_1)))
            sql.AppendLine(String.Format(", ax_l_1 = {0}", Utility.ToSqlValue(biz.Ax_l_1)))
            sql.AppendLine(String.Format(", goods_name_r_2 = {0}", Utility.ToSqlValue(biz.Goods_name_r_2)))
            sql.AppendLine(String.Format(", goods_name_l_2 = {0}", Utility.ToSqlValue(biz.Goods_name_l_2)))
            sql.AppendLine(String.Format(", bc_r_2 = {0}", Utility.ToSqlValue(biz.Bc_r_2)))
            sql.AppendLine(String.Format(", pwr_r_2 = {0}", Utility.ToSqlValue(biz.Pwr_r_2)))
            sql.AppendLine(String.Format(", size_r_2 = {0}", Utility.ToSqlValue(biz.Size_r_2)))
            sql.AppendLine(String.Format(", add_c_r_2 = {0}", Utility.ToSqlValue(biz.Add_c_r_2)))
            sql.AppendLine(String.Format(", ax_r_2 = {0}", Utility.ToSqlValue(biz.Ax_r_2)))
            sql.AppendLine(String.Format(", bc_l_2 = {0}", Utility.ToSqlValue(biz.Bc_l_2)))
            sql.AppendLine(String.Format(", pwr_l_2 = {0}", Utility.ToSqlValue(biz.Pwr_l_2)))
            sql.AppendLine(String.Format(", size_l_2 = {0}", Utility.ToSqlValue(biz.Size_l_2)))
            sql.AppendLine(String.Format(", add_c_l_2 = {0}", Utility.ToSqlValue(biz.Add_c_l_2)))
            sql.AppendLine(String.Format(", ax_l_2 = {0}", Utility.ToSqlValue(biz.Ax_l_2)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are overwritten from the object too. Update should
            ' therefore receive an object that was loaded from the database, so these keep their
            ' stored values rather than defaults.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Setting Data_state to Deleted through Update hides the row from GetByPrimaryKey,
            ' GetAll, GetTable, CountAll and GetNewSeq while keeping it in the table.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Only the row whose key equals the object's id is changed. If no row has that id, the
            ' UPDATE matches nothing.
            sql.Append(String.Format(" WHERE prescription_contact_id = {0}", Utility.ToSqlValue(biz.Prescription_contact_id)))

            ' The statement is passed as a single string, so all columns change together in one
            ' UPDATE.
            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Deletes the record corresponding to the given object from the DB
        ''' </summary>
        ''' <param name="prescription_contact_id">A Int32 object containing the Prescription_contact_id of the object to delete</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal prescription_contact_id As Integer)

            Dim sql As New StringBuilder

            sql.Append("DELETE FROM prescription_contact WHERE ")
            ' This removes the row physically. Unlike the Deleted data_state used by the reads, a
            ' row removed here cannot be seen again by any query, including GetByWhere with an
            ' empty clause.
            sql.Append(String.Format("prescription_contact_id = {0}", Utility.ToSqlValue(prescription_contact_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Deletes the records matching a given WHERE clause from the DB
        ''' </summary>
        ''' <param name="whereSQL">A String object containing a valid T-SQL WHERE clause</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder

            sql.Append("DELETE FROM prescription_contact")
            ' Unlike the read methods, there is no empty check here. whereSQL must hold a real
            ' condition, because it is always placed after WHERE.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            ' Every row matching the clause is removed physically, whatever its data_state.
            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Returns the count of non deleted records
        ''' </summary>
        ''' <returns>A Int32 object containing the count of the records</returns>
        Public Shared Function CountAll() As Integer

            ' Counts the same rows that GetAll would return, so CountAll equals GetAll().Count
            ' when no rows change between the two calls.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Returns the count of the records obtained based on a given WHERE clause
        ''' </summary>
        ''' <param name="whereSQL">A String object containing a valid T-SQL WHERE clause</param>
        ''' <returns>A Int32 object containing the count of the records</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM prescription_contact ")

            ' The same empty-string rule as GetByWhere applies: no WHERE is added, and Deleted
            ' rows are counted too.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' The count is the number of rows in the fetched DataTable; for example, a clause
            ' matching three rows fetches those three rows and returns 3.
            Return dt.Rows.Count

        End Function

        ''' <summary>
        ''' Returns a new unique Prescription_contact_id
        ''' </summary>
        ''' <returns>A Int32 object containing a unique id</returns>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder

            ' NEXTVAL advances the named database sequence on every call, so each call hands out a
            ' different number even if the caller never inserts a row with it.
            sql.Append("SELECT NEXTVAL('prescription_contact_prescription_contact_id_seq')")

            ' The scalar is converted with CInt, so the result must fit in an Integer for the
            ' conversion to succeed.
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

        ''' <summary>
        ''' Returns a new Prescription_contact Sequence in a Patient
        ''' </summary>
        ''' <returns>A Int32 Sequence in a Patient</returns>
        Public Shared Function GetNewSeq(ByVal patientID As Integer, ByVal ExaminationDate As Date) As Integer

            Dim sql As New StringBuilder

            ' The next sequence is one more than the highest existing sequence for the same
            ' patient and examination date. Rows with other dates or other patients do not affect
            ' it.
            sql.Append("SELECT MAX(prescription_contact_seq) + 1 FROM prescription_contact")
            ' Deleted rows are excluded from MAX. If seqs 1 and 2 exist and 2 is Deleted, the
            ' result is 2 again.
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            ' patientID is an Integer, so AppendFormat writes its digits directly, while the date
            ' still goes through ToSqlValue.
            sql.AppendFormat(" AND patient_id = {0}", patientID)
            sql.AppendFormat(" AND examination_date = {0}", Utility.ToSqlValue(ExaminationDate))

            ' With no matching rows, MAX returns NULL and NULL + 1 is NULL, so the first contact
            ' for a patient on a date gets 1.
            If IsDBNull(DataHandler.GetScalar(sql.ToString())) Then Return 1

            ' The same query is run a second time to read the value; for example, existing seqs 1
            ' and 3 give 4, so gaps below the maximum are never reused.
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

#End Region

    End Class

End Namespace
