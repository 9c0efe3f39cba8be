Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers
    Public NotInheritable Class Exinfo_optionManager

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region ' Constructors '

#Region " Public Methods and Functions "
        ' ' ''' <summary>
        ' ' ''' Gets a single record from the exinfo_option table.
        ' ' ''' </summary>
        ' ' ''' <param name="option_id">Key value for the record to retrieve.</param>
        ' ' ''' <returns>Exinfo_option object filled with values if record exists,
        ' ' ''' returns Nothing if not.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal option_id As Integer) As Exinfo_option

            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM exinfo_option WHERE ")
            sql.Append(String.Format("option_id = {0}", Utility.ToSqlValue(option_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim row As DataRow = dt.Rows(0)

            Dim tmp As New Exinfo_option()
            tmp.Option_id = Utility.NullToZero(row("Option_id"))
            tmp.Item_id = Utility.NullToZero(row("Item_id"))
            tmp.Caption = Utility.NullToString(row("Caption"))
            tmp.Expire_date = Utility.NullToDate(row("Expire_date"))
            tmp.Seq = Utility.NullToZero(row("Seq"))
            tmp.Base_id = Utility.NullToZero(row("Base_id"))
            tmp.Create_date = Utility.NullToDate(row("Create_date"))
            tmp.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            tmp.Update_date = Utility.NullToDate(row("Update_date"))
            tmp.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            tmp.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            Return tmp
        End Function

        ' ' ''' <summary>
        ' ' ''' Returns all records of the exinfo_option table that are not deleted.
        ' ' ''' </summary>
        ' ' ''' <returns>List of Exinfo_option objects filled with values.
        ' ' ''' Returns an empty list when no records exist.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Exinfo_option)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ' ' ''' <summary>
        ' ' ''' Retrieves records from the exinfo_option table as defined by the WHERE clause.
        ' ' ''' </summary>
        ' ' ''' <param name="whereSQL">WHERE clause of the query, minus the WHERE keyword.</param>
        ' ' ''' <returns>List of Exinfo_option objects.
        ' ' ''' Returns an empty list when no records meet the criteria.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Exinfo_option)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM exinfo_option")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim biz As New List(Of Exinfo_option)
            For Each row As DataRow In dt.Rows
                Dim tmp As New Exinfo_option()
                tmp.Option_id = Utility.NullToZero(row("Option_id"))
                tmp.Item_id = Utility.NullToZero(row("Item_id"))
                tmp.Caption = Utility.NullToString(row("Caption"))
                tmp.Expire_date = Utility.NullToDate(row("Expire_date"))
                tmp.Seq = Utility.NullToZero(row("Seq"))
                tmp.Base_id = Utility.NullToZero(row("Base_id"))
                tmp.Create_date = Utility.NullToDate(row("Create_date"))
                tmp.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                tmp.Update_date = Utility.NullToDate(row("Update_date"))
                tmp.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                tmp.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                biz.Add(tmp)
            Next

            Return biz
        End Function

        ' ' ''' <summary>
        ' ' ''' Returns all records of the exinfo_option table that are not deleted.
        ' ' ''' </summary>
        ' ' ''' <returns>Exinfo_optionTable filled with values.
        ' ' ''' Returns empty object when no records exist.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Exinfo_optionTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ' ' ''' <summary>
        ' ' ''' Retrieves records from the exinfo_option table as defined by the WHERE clause.
        ' ' ''' </summary>
        ' ' ''' <param name="whereSQL">WHERE clause, minus the WHERE keyword.</param>
        ' ' ''' <returns>Exinfo_optionTable filled with values.
        ' ' ''' Returns empty object when no records meet the criteria.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Exinfo_optionTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM exinfo_option")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim biz As New Exinfo_optionTable()
            For Each row As DataRow In dt.Rows
                Dim tmp As Exinfo_optionRow = biz.NewExinfo_optionRow()
                tmp.Option_id = Utility.NullToZero(row("Option_id"))
                tmp.Item_id = Utility.NullToZero(row("Item_id"))
                tmp.Caption = Utility.NullToString(row("Caption"))
                tmp.Expire_date = Utility.NullToDate(row("Expire_date"))
                tmp.Seq = Utility.NullToZero(row("Seq"))
                tmp.Base_id = Utility.NullToZero(row("Base_id"))
                tmp.Create_date = Utility.NullToDate(row("Create_date"))
                tmp.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                tmp.Update_date = Utility.NullToDate(row("Update_date"))
                tmp.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                tmp.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                biz.AddExinfo_optionRow(tmp)
            Next

            Return biz
        End Function

        ' ' ''' <summary>
        ' ' ''' Inserts a record into the exinfo_option table in the database.
        ' ' ''' </summary>
        ' ' ''' <param name="biz">Models.Exinfo_option object.</param>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Exinfo_option)
            If (Not (biz.IsValid)) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("INSERT INTO exinfo_option (")
            sql.Append("option_id")
            sql.Append(",item_id")
            sql.Append(",caption")
            sql.Append(",expire_date")
            sql.Append(",seq")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Option_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Item_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Caption))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")
            DataHandler.Insert(sql.ToString())
        End Sub

        ' ' ''' <summary>
        ' ' ''' Updates a record in the exinfo_option table.
        ' ' ''' </summary>
        ' ' ''' <param name="biz">Models.Exinfo_option object.</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Exinfo_option)
            If (Not (biz.IsValid)) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("UPDATE exinfo_option SET ")
            sql.AppendLine(String.Format("item_id = {0}", Utility.ToSqlValue(biz.Item_id)))
            sql.AppendLine(String.Format(", caption = {0}", Utility.ToSqlValue(biz.Caption)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            sql.Append(String.Format(" WHERE option_id = {0}", Utility.ToSqlValue(biz.Option_id)))
            DataHandler.Update(sql.ToString())
        End Sub

        ' ' ''' <summary>
        ' ' ''' Deletes a single record from the exinfo_option table.
        ' ' ''' </summary>
        ' ' ''' <param name="option_id">Key value for the record to delete.</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal option_id As Integer)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM exinfo_option WHERE ")
            sql.Append(String.Format("option_id = {0}", Utility.ToSqlValue(option_id)))
            DataHandler.Delete(sql.ToString())
        End Sub

        ' ' ''' <summary>
        ' ' ''' Deletes records from the exinfo_option table as defined by the WHERE clause.
        ' ' ''' </summary>
        ' ' ''' <param name="whereSQL">WHERE clause, minus the WHERE keyword.</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM exinfo_option")
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

        ' ' ''' <summary>
        ' ' ''' Determines the number of records in the exinfo_option table that are not deleted.
        ' ' ''' </summary>
        ' ' ''' <returns>Integer value of how many records exist in the table.</returns>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ' ' ''' <summary>
        ' ' ''' Determines the number of records in the exinfo_option table as defined by the WHERE clause.
        ' ' ''' </summary>
        ' ' ''' <returns>Integer value of how many records meet the criteria.</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM exinfo_option ")

            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Return dt.Rows.Count
        End Function

        ' ' ''' <summary>
        ' ' ''' Gets the next key in sequence to be used for inserting a record into the table.
        ' ' ''' </summary>
        ' ' ''' <returns>Integer representing the next available key value.</returns>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT NEXTVAL('exinfo_option_option_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

#End Region

        ' ' ''' <summary>
        ' ' ''' Logically deletes the records in the exinfo_option table that belong to the item id.
        ' ' ''' </summary>
        Public Shared Sub LogicalDeleteByItemID(ByVal item_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
            Dim sql As New StringBuilder()

            sql.Append("UPDATE exinfo_option SET ")
            sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(String.Format(" WHERE item_id = {0}", Utility.ToSqlValue(item_id)))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            DataHandler.Update(sql.ToString())

        End Sub

        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder()

            sql.Append(String.Format("SELECT MAX(seq) FROM exinfo_option WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return Utility.NullToZero(DataHandler.GetScalar(sql.ToString)) + 1
        End Function
    End Class
End Namespace
