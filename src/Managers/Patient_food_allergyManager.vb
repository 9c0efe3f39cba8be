Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' All members are Shared and the class cannot be inherited. It holds no state, and each call
''' builds and runs its own SQL statement.
''' </summary>
Public NotInheritable Class Patient_food_allergyManager

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a Patient_food_allergy object filled with the data taken from the patient_food_allergy table that has a matching food_allergy_id, 
    ''' or a null reference if not found.
    ''' </summary>
    ''' <param name="food_allergy_id">The food_allergy_id to search for.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal food_allergy_id As Integer) As FENDAZA.Business.Patient_food_allergy

        Dim dt As DataTable

        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM patient_food_allergy WHERE ")
        sql.Append(String.Format("food_allergy_id = {0}", Utility.ToSqlValue(food_allergy_id)))
        ' In SQL a NULL data_state does not satisfy "<>", so rows with no data_state are treated
        ' like deleted rows and skipped.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        dt = DataHandler.GetDataTable(sql.ToString)

        ' Nothing is returned both when no row has this id and when the row exists but is
        ' soft-deleted.
        If (dt.Rows.Count = 0) Then
            Return Nothing
        Else

            ' Only the first row is read. Any further rows with the same id are ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New FENDAZA.Business.Patient_food_allergy

            ' DataTable column lookup is case-insensitive, so "Food_allergy_id" matches the
            ' table's lower-case column. Null columns are mapped through the Utility helpers
            ' rather than left as DBNull.
            biz.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Food_code = Utility.NullToString(dr("Food_code"))
            biz.Input_date = Utility.NullToDate(dr("Input_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            Return biz

        End If

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves all not deleted Patient_food_allergy objects.
    ''' </summary>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Patient_food_allergy)

        ' The soft-delete filter is added here. GetByWhere itself applies none, so direct callers
        ' must add it if they want deleted rows excluded.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a List of Patient_food_allergy objects filled with the data taken from the patient_food_allergy table that matches the WHERE clause passed in.
    ''' The responsibility to validate the WHERE clause is left to the consumer (no injection checking is performed).
    ''' </summary>
    ''' <param name="whereSQL">The WHERE clause to apply to the select.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Patient_food_allergy)

        Dim dt As DataTable
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM patient_food_allergy")

        ' An empty string means no filter at all, which also returns soft-deleted rows. Passing
        ' Nothing throws on .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString)

        Dim bizCol As New List(Of FENDAZA.Business.Patient_food_allergy)

        For Each dr As DataRow In dt.Rows

            Dim biz As New FENDAZA.Business.Patient_food_allergy

            ' This mapping repeats GetByPrimaryKey and GetTableByWhere. A new column has to be
            ' added in all three places.
            biz.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Food_code = Utility.NullToString(dr("Food_code"))
            biz.Input_date = Utility.NullToDate(dr("Input_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            bizCol.Add(biz)

        Next

        Return bizCol

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieves all not deleted rows as a Patient_food_allergyTable.
    ''' </summary>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Patient_food_allergyTable

        ' The soft-delete filter lives here, not in GetTableByWhere.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a Patient_food_allergyTable object filled with the data taken from the patient_food_allergy table based on the WHERE clause passed in.
    ''' The responsibility to validate the WHERE clause is left to the consumer (no injection checking is performed).
    ''' </summary>
    ''' <param name="whereSQL">The WHERE clause to apply to the select.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_food_allergyTable

        Dim dt As DataTable
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM patient_food_allergy")

        ' An empty string returns every row, soft-deleted rows included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sql.ToString)

        ' Create a new Table
        Dim table As New Patient_food_allergyTable

        ' Create a new Row and copy the values from the DataRow
        For Each dr As DataRow In dt.Rows

            Dim tableRow As Patient_food_allergyRow
            ' The row is created from this table so it has the table's schema. It only becomes
            ' part of the table once AddPatient_food_allergyRow is called.
            tableRow = table.NewPatient_food_allergyRow

            tableRow.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
            tableRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
            tableRow.Food_code = Utility.NullToString(dr("Food_code"))
            tableRow.Input_date = Utility.NullToDate(dr("Input_date"))
            tableRow.Base_id = Utility.NullToZero(dr("Base_id"))
            tableRow.Create_date = Utility.NullToDate(dr("Create_date"))
            tableRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            tableRow.Update_date = Utility.NullToDate(dr("Update_date"))
            tableRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            tableRow.Data_state = Utility.NullToZero(dr("Data_state"))

            ' Add the Row to the Table
            table.AddPatient_food_allergyRow(tableRow)

        Next

        Return table

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Inserts a record into the patient_food_allergy table.
    ''' </summary>
    ''' <param name="biz">The Patient_food_allergy object to insert.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Patient_food_allergy)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        sql.Append("INSERT INTO patient_food_allergy (")
        sql.Append("food_allergy_id")
        sql.Append(",patient_id")
        sql.Append(",food_code")
        sql.Append(",input_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written exactly as set on biz. Nothing here generates it, so the caller must
        ' fill Food_allergy_id first, for example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Food_allergy_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Food_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Updates a record in the patient_food_allergy table.
    ''' </summary>
    ''' <param name="biz">The Patient_food_allergy object to update.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Patient_food_allergy)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        sql.Append("UPDATE patient_food_allergy SET ")
        ' Every column except the key is overwritten, including create_date and create_user_id.
        ' Biz must therefore carry the values it was loaded with, or they are lost.
        sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", food_code = {0}", Utility.ToSqlValue(biz.Food_code)))
        sql.AppendLine(String.Format(", input_date = {0}", Utility.ToSqlValue(biz.Input_date)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched on the key alone, with no data_state filter, so a soft-deleted row is
        ' updated too.
        sql.Append(String.Format(" WHERE food_allergy_id = {0}", Utility.ToSqlValue(biz.Food_allergy_id)))

        DataHandler.Update(sql.ToString)

    End Sub

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Deletes a record from the patient_food_allergy table by its primary key.
    ''' </summary>
    ''' <param name="food_allergy_id">The pk value of the Patient_food_allergy object to delete.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal food_allergy_id As Integer)

        Dim sql As New StringBuilder

        ' This physically removes the row whatever its data_state. It is not a soft delete.
        sql.Append("DELETE FROM patient_food_allergy WHERE ")
        sql.Append(String.Format("food_allergy_id = {0}", Utility.ToSqlValue(food_allergy_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Deletes a record from the patient_food_allergy table by a where clause.
    ''' </summary>
    ''' <param name="whereSQL">The WHERE clause to apply to the delete.</param>
    '''--------------------------------------------------------------------------------
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder

        ' The where clause is appended as given. Every matching row is removed, soft-deleted or
        ' not.
        sql.Append("DELETE FROM patient_food_allergy")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the count of all not deleted records in the patient_food_allergy table.
    ''' </summary>
    '''--------------------------------------------------------------------------------
    Public Shared Function CountAll() As Integer

        ' NULL data_state rows are left out of the count, the same as in GetAll.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the count of the records in the patient_food_allergy table based on the WHERE clause passed in.
    ''' </summary>
    ''' <param name="whereSQL">The WHERE clause to apply to the count.</param>
    '''--------------------------------------------------------------------------------
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder

        sql.Append("SELECT COUNT(*) FROM patient_food_allergy ")

        ' An empty string counts every row, including soft-deleted ones.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return DataHandler.GetScalar(sql.ToString)

    End Function

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' Returns a new primary key for the patient_food_allergy table.
    ''' </summary>
    '''--------------------------------------------------------------------------------
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder

        ' NEXTVAL takes a value from the sequence on every call, even if the insert that was meant
        ' to use it never runs, so ids can have gaps. Sequence values are not rolled back with a
        ' transaction.
        sql.Append("SELECT NEXTVAL('patient_food_allergy_food_allergy_id_seq')")

        Return DataHandler.GetScalar(sql.ToString)

    End Function

End Class
End Namespace
