Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Schema


Namespace Managers
''' <summary>
''' Maps rows of the eyeclinic_record table to and from objects by building SQL text in a
''' StringBuilder and passing it to DataHandler for execution. Reads fill either a list of business
''' objects or a typed Eyeclinic_recordTable, copying each column through Utility's null helpers.
''' Insert and Update validate the object first and then write every column. GetAll, GetTable and
''' CountAll hide rows whose data_state equals Deleted, while the ...ByWhere variants apply only the
''' filter the caller passes in. Insert writes the id already set on the object, so GetNewID is the
''' way shown here to obtain one before inserting.
''' </summary>
Public NotInheritable Class Eyeclinic_recordManager
    Public Sub New()
    End Sub

#Region " Object Get "

    ''' <summary>
    ''' The attribute marks this method as a data-source Select method for component designers;
    ''' False means it is not the default Select.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal eyeclinic_record_id As Integer) As FENDAZA.Business.Eyeclinic_record

        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM eyeclinic_record WHERE ")
        ' The key is formatted through Utility.ToSqlValue and embedded directly in the SQL text.
        sb.Append(String.Format("eyeclinic_record_id = {0}", Utility.ToSqlValue(eyeclinic_record_id)))

        ' Rows in the Deleted state are excluded, so asking for a soft-deleted id gives the same
        ' result as asking for an id that does not exist.
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        ' A missing or deleted id returns Nothing rather than throwing, so callers must check for
        ' Nothing.
        If dt.Rows.Count = 0 Then Return Nothing

        Dim dr As DataRow = dt.Rows(0)

        ' Null columns become whatever defaults NullToZero, NullToDate and NullToString return, so
        ' a null in the database cannot be told apart from that default once it is on the object.
        Dim biz As FENDAZA.Business.Eyeclinic_record = New FENDAZA.Business.Eyeclinic_record
        biz.Eyeclinic_record_id = Utility.NullToZero(dr("Eyeclinic_record_id"))
        biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
        biz.Medicalrecord_category_id = Utility.NullToZero(dr("Medicalrecord_category_id"))
        biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
        biz.Medicalrecord_data = Utility.NullToString(dr("Medicalrecord_data"))
        biz.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' The stored integer is cast to the DataState enum; a value outside the enum is still
        ' accepted by CType and kept as a raw number.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        Return biz

    End Function

    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Eyeclinic_record)
        ' GetAll is GetByWhere with the standard not-deleted filter.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition; an empty
    ''' string returns every row, including deleted ones, and Nothing throws on the Length check.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Eyeclinic_record)
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM eyeclinic_record")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim bizList As List(Of FENDAZA.Business.Eyeclinic_record) = New List(Of FENDAZA.Business.Eyeclinic_record)
        ' The column copying here matches GetByPrimaryKey; a new column has to be added in both
        ' places and in GetTableByWhere.
        For Each dr As DataRow In dt.Rows
            Dim biz As FENDAZA.Business.Eyeclinic_record = New FENDAZA.Business.Eyeclinic_record
            biz.Eyeclinic_record_id = Utility.NullToZero(dr("Eyeclinic_record_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Medicalrecord_category_id = Utility.NullToZero(dr("Medicalrecord_category_id"))
            biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
            biz.Medicalrecord_data = Utility.NullToString(dr("Medicalrecord_data"))
            biz.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            bizList.Add(biz)
        Next

        Return bizList
    End Function

    ''' <summary>
    ''' GetTable is GetTableByWhere with the not-deleted filter.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Eyeclinic_recordTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Same query rules as GetByWhere, but the rows are copied into a typed table, which suits data
    ''' binding better than a list.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Eyeclinic_recordTable
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM eyeclinic_record")

        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        ' Rows are created from tbl so they carry its schema, and each one is added back only
        ' after all of its fields are set.
        Dim tbl As Eyeclinic_recordTable = New Eyeclinic_recordTable
        For Each dr As DataRow In dt.Rows
            Dim bizRow As Eyeclinic_recordRow = tbl.NewEyeclinic_recordRow()
            bizRow.Eyeclinic_record_id = Utility.NullToZero(dr("Eyeclinic_record_id"))
            bizRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
            bizRow.Medicalrecord_category_id = Utility.NullToZero(dr("Medicalrecord_category_id"))
            bizRow.Examination_date = Utility.NullToDate(dr("Examination_date"))
            bizRow.Medicalrecord_data = Utility.NullToString(dr("Medicalrecord_data"))
            bizRow.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            bizRow.Base_id = Utility.NullToZero(dr("Base_id"))
            bizRow.Create_date = Utility.NullToDate(dr("Create_date"))
            bizRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            bizRow.Update_date = Utility.NullToDate(dr("Update_date"))
            bizRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            bizRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            tbl.AddEyeclinic_recordRow(bizRow)
        Next

        Return tbl
    End Function

#End Region

#Region " Object Create "

    ''' <summary>
    ''' True marks this as the default Insert method for designers.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Eyeclinic_record)
        ' Validation happens before any SQL is built, so an invalid object never reaches the
        ' database; the exception message is the object's broken-rule list.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("INSERT INTO eyeclinic_record (")
        sb.Append("eyeclinic_record_id")
        sb.Append(",patient_id")
        sb.Append(",medicalrecord_category_id")
        sb.Append(",examination_date")
        sb.Append(",medicalrecord_data")
        sb.Append(",medicalrecord_id")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")

        sb.Append(" VALUES (")
        ' The id comes from the object instead of being generated by the database, so the caller
        ' must assign it, for example from GetNewID.
        sb.Append(Utility.ToSqlValue(biz.Eyeclinic_record_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_category_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Examination_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_data))
        sb.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString())

    End Sub

#End Region

#Region " Object Update "

    ''' <summary>
    ''' True marks this as the default Update method for designers.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Eyeclinic_record)
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE eyeclinic_record SET ")
        ' AppendLine puts each assignment on its own line; SQL treats those line breaks as
        ' whitespace.
        sb.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sb.AppendLine(String.Format(", medicalrecord_category_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_category_id)))
        sb.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
        sb.AppendLine(String.Format(", medicalrecord_data = {0}", Utility.ToSqlValue(biz.Medicalrecord_data)))
        sb.AppendLine(String.Format(", medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column, including the creation fields, is overwritten with the object's values, so
        ' the object must still hold the original create_date and create_user_id or they will be
        ' replaced.
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched only by id, with no data_state check, so a soft-deleted row can still
        ' be updated.
        sb.Append(String.Format(" WHERE eyeclinic_record_id = {0}", Utility.ToSqlValue(biz.Eyeclinic_record_id)))

        DataHandler.Update(sb.ToString())

    End Sub

#End Region

#Region " Object Delete "

    ''' <summary>
    ''' This is a physical DELETE, not a change of data_state, so the row is removed even though the
    ''' getters would only hide it.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal eyeclinic_record_id As Integer)
        Dim sb As StringBuilder = New StringBuilder

        ' The id passes through ToSqlValue in the same way as in GetByPrimaryKey.
        sb.Append("DELETE FROM eyeclinic_record WHERE ")
        sb.Append(String.Format("eyeclinic_record_id = {0}", Utility.ToSqlValue(eyeclinic_record_id)))

        DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' The condition removes every matching row, whatever its data_state.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("DELETE FROM eyeclinic_record")

        ' WHERE is always added here, unlike in the getters, so whereSQL has to be a non-empty
        ' condition.
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
    End Sub

#End Region

#Region " Utility Methods "
    ''' <summary>
    ''' CountAll counts only rows that are not deleted, matching GetAll.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The count is found by loading the matching rows into a DataTable and reading Rows.Count, so
    ''' it costs as much as running GetByWhere with the same filter; whereSQL follows the same rules
    ''' as in GetByWhere.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("SELECT * FROM eyeclinic_record ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' NEXTVAL advances the named database sequence and returns its new value; each call uses up
    ''' one number even if the record is never inserted, so ids can have gaps.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT NEXTVAL('eyeclinic_record_eyeclinic_record_id_seq')")
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function
#End Region

End Class
End Namespace
