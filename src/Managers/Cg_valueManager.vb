' Maps the cg_value table to Cg_value objects and to a typed Cg_valueTable, and writes Cg_value
' models back, by building SQL text in a StringBuilder and passing it to DataHandler. Every value
' placed in a statement goes through Utility.ToSqlValue, but whereSQL arguments are appended
' verbatim after WHERE, so callers supply their own syntax. The fixed readers exclude rows whose
' data_state equals DataState.Deleted, while the ...ByWhere methods apply only the filter the
' caller passes. Insert writes the key the caller has already set, such as one drawn from
' GetNewID, and Update matches rows on that same value_id.
#Region " Using directives "

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

#End Region

Namespace Managers
    Public NotInheritable Class Cg_valueManager

#Region " Constructors "

        ''' <summary>
        ''' The constructor does nothing; every member is Shared, so an instance holds no state and
        ''' calls go through the class name.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " SELECT Methods "

        ''' <summary>
        ''' DataObjectMethod lets design-time data sources such as ObjectDataSource list these
        ''' methods; False marks this one as not the default Select.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal value_id As Integer) As Cg_value

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM cg_value WHERE ")
            sql.Append(String.Format("value_id = {0}", Utility.ToSqlValue(value_id)))
            ' The data_state test makes a soft-deleted row look absent, so the caller gets Nothing
            ' for it just as for a key that does not exist.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' Only the first row is read, so value_id is treated as unique.
            If (dt.Rows.Count = 0) Then Return Nothing

            Dim row As DataRow = dt.Rows(0)

            Dim obj As New Cg_value

            ' DataRow lookup by column name ignores case when the name is unambiguous, so
            ' "Value_id" finds the value_id column; each column passes through a Utility null
            ' conversion before assignment.
            obj.Value_id = Utility.NullToZero(row("Value_id"))
            obj.Value = Utility.NullToString(row("Value"))
            obj.Option_id = Utility.NullToZero(row("Option_id"))
            obj.Column_id = Utility.NullToZero(row("Column_id"))
            obj.Layout_id = Utility.NullToZero(row("Layout_id"))
            obj.Patient_id = Utility.NullToZero(row("Patient_id"))
            obj.Row_no = Utility.NullToZero(row("Row_no"))
            obj.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
            obj.Base_id = Utility.NullToZero(row("Base_id"))
            obj.Create_date = Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            obj.Data_state = Utility.NullToZero(row("Data_state"))

            Return obj

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Cg_value)

            ' GetAll is GetByWhere with only the soft-delete filter; there is no ORDER BY, so rows
            ' come back in whatever order the database returns them.
            Return Cg_valueManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Cg_value)

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM cg_value")
            ' An empty whereSQL selects the whole table, soft-deleted rows included, and Nothing
            ' throws NullReferenceException at the Length check.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim items As New List(Of Cg_value)

            Dim obj As Cg_value

            For Each row As DataRow In dt.Rows

                obj = New Cg_value

                ' This mapping repeats the one in GetByPrimaryKey and GetTableByWhere, so a new
                ' column has to be added to all three readers as well as to Insert and Update.
                obj.Value_id = Utility.NullToZero(row("Value_id"))
                obj.Value = Utility.NullToString(row("Value"))
                obj.Option_id = Utility.NullToZero(row("Option_id"))
                obj.Column_id = Utility.NullToZero(row("Column_id"))
                obj.Layout_id = Utility.NullToZero(row("Layout_id"))
                obj.Patient_id = Utility.NullToZero(row("Patient_id"))
                obj.Row_no = Utility.NullToZero(row("Row_no"))
                obj.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
                obj.Base_id = Utility.NullToZero(row("Base_id"))
                obj.Create_date = Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = Utility.NullToZero(row("Data_state"))

                items.Add(obj)

            Next

            Return items

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Cg_valueTable

            ' Same filter as GetAll, but the rows fill a typed table instead of a list.
            Return Cg_valueManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Cg_valueTable

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM cg_value")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim objtable As New Cg_valueTable
            Dim row_new As Cg_valueRow

            For Each row As DataRow In dt.Rows

                ' NewCg_valueRow gives a row with the table's schema that does not belong to the
                ' table until AddCg_valueRow is called below.
                row_new = objtable.NewCg_valueRow

                row_new.Value_id = Utility.NullToZero(row("Value_id"))
                row_new.Value = Utility.NullToString(row("Value"))
                row_new.Option_id = Utility.NullToZero(row("Option_id"))
                row_new.Column_id = Utility.NullToZero(row("Column_id"))
                row_new.Layout_id = Utility.NullToZero(row("Layout_id"))
                row_new.Patient_id = Utility.NullToZero(row("Patient_id"))
                row_new.Row_no = Utility.NullToZero(row("Row_no"))
                row_new.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
                row_new.Base_id = Utility.NullToZero(row("Base_id"))
                row_new.Create_date = Utility.NullToDate(row("Create_date"))
                row_new.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                row_new.Update_date = Utility.NullToDate(row("Update_date"))
                row_new.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                row_new.Data_state = Utility.NullToZero(row("Data_state"))

                objtable.AddCg_valueRow(row_new)

            Next

            Return objtable

        End Function

#End Region

#Region " INSERT Methods "

        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Cg_value)

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database; the exception message carries the broken rules list.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            sql.Append("INSERT INTO cg_value (")

            ' The column list must stay in the same order as the VALUES list below, one for one,
            ' or values land in the wrong columns.
            sql.Append("value_id")
            sql.Append(",value")
            sql.Append(",option_id")
            sql.Append(",column_id")
            sql.Append(",layout_id")
            sql.Append(",patient_id")
            sql.Append(",row_no")
            sql.Append(",medicalrecord_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")

            ' value_id is taken from the object rather than generated by the insert, so whatever
            ' it holds goes to the database as is; GetNewID is the source of fresh keys.
            sql.Append(Utility.ToSqlValue(biz.Value_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Value))
            sql.Append(", " & Utility.ToSqlValue(biz.Option_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Column_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Layout_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Row_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

#End Region

#Region " UPDATE Methods "

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Cg_value)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            sql.Append("UPDATE cg_value SET ")

            ' Every column except value_id is overwritten, including create_date and
            ' create_user_id, so biz must carry the values loaded from the row or those will be
            ' replaced; AppendLine only adds line breaks between the SET items.
            sql.AppendLine(String.Format("value = {0}", Utility.ToSqlValue(biz.Value)))
            sql.AppendLine(String.Format(", option_id = {0}", Utility.ToSqlValue(biz.Option_id)))
            sql.AppendLine(String.Format(", column_id = {0}", Utility.ToSqlValue(biz.Column_id)))
            sql.AppendLine(String.Format(", layout_id = {0}", Utility.ToSqlValue(biz.Layout_id)))
            sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", row_no = {0}", Utility.ToSqlValue(biz.Row_no)))
            sql.AppendLine(String.Format(", medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' There is no data_state condition, so a soft-deleted row is updated as well, and a
            ' value_id that matches nothing changes no row.
            sql.Append(String.Format(" WHERE value_id = {0}", Utility.ToSqlValue(biz.Value_id)))

            DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region " DELETE Methods "

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal value_id As Integer)

            Dim sql As New StringBuilder

            ' The row is removed outright instead of having data_state set, so it is gone even for
            ' GetByWhere calls that do not filter on data_state.
            sql.Append("DELETE FROM cg_value WHERE ")
            sql.Append(String.Format("value_id = {0}", Utility.ToSqlValue(value_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder

            sql.Append("DELETE FROM cg_value")
            ' Unlike the readers, WHERE is always appended, so whereSQL must hold a condition for
            ' the statement to be complete.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region " COUNT Methods "

        Public Shared Function CountAll() As Integer
            ' Counts only rows that are not soft-deleted, matching what GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM cg_value ")

            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) always yields one row, giving 0 when nothing matches; CType converts the
            ' scalar from GetScalar to Integer.
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

#End Region

#Region " Relational Methods "

        ''' <summary>
        ''' NEXTVAL is PostgreSQL's sequence function; each call advances the sequence, so a value
        ''' drawn but never inserted is skipped rather than handed out again.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder

            sql.Append("SELECT NEXTVAL('cg_value_value_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

        Public Shared Function GetByPatientID(ByVal patient_id As Integer) As List(Of Cg_value)
            ' ORDER BY rides inside the where text because GetByWhere appends it straight after
            ' WHERE; rows return grouped by layout then by row_no, so layout 3 rows 1 and 2 come
            ' before layout 5 row 1.
            Return GetByWhere(String.Format("patient_id = {0} AND data_state <> {1} ORDER BY layout_id, row_no", Utility.ToSqlValue(patient_id), Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function GetCgLayoutByPatientID(ByVal patient_id As Integer) As List(Of Cg_layout)

            Dim sql As New StringBuilder
            sql.Append("SELECT layout_id FROM cg_value")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' GROUP BY yields one row per distinct layout_id, so a patient with ten live values
            ' spread over two layouts gives two entries.
            sql.Append(" GROUP BY layout_id")
            sql.Append(" ORDER BY layout_id")

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim items As New List(Of Cg_layout)
            For Each row As DataRow In dt.Rows
                ' Each layout costs a separate Cg_layoutManager.GetByPrimaryKey query; the list
                ' keeps layout_id order, and whatever that call returns is added as is.
                items.Add(Cg_layoutManager.GetByPrimaryKey(CType(row(0), Integer)))
            Next
            Return items

        End Function

        Public Shared Function CountByColumnID(ByVal column_id As Integer) As Integer
            ' Same soft-delete filter as CountAll, narrowed to one column_id; zero means no live
            ' value refers to that column.
            Dim whereSQL As String = String.Format("column_id = {0} AND data_state <> {1}", Utility.ToSqlValue(column_id), Utility.ToSqlValue(DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function

#End Region

    End Class
End Namespace
