Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Managers

    Public NotInheritable Class Letter_categoryManager

        Public Sub New()
        End Sub

#Region "Select methods"

        ''' <summary>
        ''' Gets an instance of the Letter_category.
        ''' </summary>
        ''' <param name="letter_category_id">ID of the letter category to get.</param>
        ''' <returns>A Letter_category object.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function [GetByPrimaryKey](ByVal letter_category_id As System.Int32) As FENDAZA.Business.Letter_category
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM letter_category WHERE ")
            sql.Append(String.Format("letter_category_id = {0}", Utility.ToSqlValue(letter_category_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            Dim dr As DataRow = dt.Rows(0)

            Dim biz As New FENDAZA.Business.Letter_category

            With biz
                .Letter_category_id = Utility.NullToZero(dr("Letter_category_id"))
                .Letter_category_name = Utility.NullToString(dr("Letter_category_name"))
                .Seq = Utility.NullToZero(dr("Seq"))
                .Base_id = Utility.NullToZero(dr("Base_id"))
                .Create_date = Utility.NullToDate(dr("Create_date"))
                .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                .Update_date = Utility.NullToDate(dr("Update_date"))
                .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                .Data_state = Utility.NullToZero(dr("Data_state"))

            End With

            Return biz
        End Function

        ''' <summary>
        ''' Gets a list of all Letter_category objects.
        ''' </summary>
        ''' <returns>A list of Letter_category objects.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function [GetAll]() As List(Of FENDAZA.Business.Letter_category)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a list of Letter_category objects matching a SQL where clause.
        ''' </summary>
        ''' <param name="whereSQL">An SQL WHERE clause (not including the WHERE itself).</param>
        ''' <returns>A list of Letter_category objects.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function [GetByWhere](ByVal whereSQL As String) As List(Of FENDAZA.Business.Letter_category)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM letter_category")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of FENDAZA.Business.Letter_category)

            For Each dr As DataRow In table.Rows
                Dim biz As New FENDAZA.Business.Letter_category

                With biz
                    .Letter_category_id = Utility.NullToZero(dr("Letter_category_id"))
                    .Letter_category_name = Utility.NullToString(dr("Letter_category_name"))
                    .Seq = Utility.NullToZero(dr("Seq"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Utility.NullToZero(dr("Data_state"))

                End With
                list.Add(biz)
            Next

            Return list
        End Function

        ''' <summary>
        ''' Gets a table of all Letter_category objects.
        ''' </summary>
        ''' <returns>A table of Letter_category objects.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function [GetTable]() As FENDAZA.Schema.Letter_categoryTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a table of Letter_category objects matching a SQL where clause.
        ''' </summary>
        ''' <param name="whereSQL">An SQL WHERE clause (not including the WHERE itself).</param>
        ''' <returns>A table of Letter_category objects.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function [GetTableByWhere](ByVal whereSQL As String) As FENDAZA.Schema.Letter_categoryTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM letter_category")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New Schema.Letter_categoryTable

            For Each dr As DataRow In table.Rows
                Dim rec As Schema.Letter_categoryRow = list.NewLetter_categoryRow

                With rec
                    .Letter_category_id = Utility.NullToZero(dr("Letter_category_id"))
                    .Letter_category_name = Utility.NullToString(dr("Letter_category_name"))
                    .Seq = Utility.NullToZero(dr("Seq"))
                    .Base_id = Utility.NullToZero(dr("Base_id"))
                    .Create_date = Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Utility.NullToZero(dr("Data_state"))

                End With
                list.AddLetter_categoryRow(rec)
            Next

            Return list
        End Function

#End Region

#Region "Insert method"

        ''' <summary>
        ''' Inserts a Letter Category record into the database.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Letter_category)

            ' check data validity before insert
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If


            Dim sql As New StringBuilder
            sql.Append("INSERT INTO letter_category (")
            sql.Append("letter_category_id")
            sql.Append(",letter_category_name")
            sql.Append(",seq")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Letter_category_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Letter_category_name))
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

#End Region

#Region "Update method"

        ''' <summary>
        ''' Saves changes to a Letter Category record into the database.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Letter_category)

            ' check data validity before update
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE letter_category SET ")
            sql.AppendLine(String.Format("letter_category_name = {0}", Utility.ToSqlValue(biz.Letter_category_name)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            sql.Append(String.Format(" WHERE letter_category_id = {0}", Utility.ToSqlValue(biz.Letter_category_id)))

            DataHandler.Update(sql.ToString())
        End Sub

#End Region

#Region "Delete methods"

        ''' <summary>
        ''' Deletes a record from the letter_category table by its primary key.
        ''' </summary>
        ''' <param name="letter_category_id">ID of Letter Category record to be deleted.</param>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal letter_category_id As System.Int32)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM letter_category WHERE ")
            sql.Append(String.Format("letter_category_id = {0}", Utility.ToSqlValue(letter_category_id)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Deletes one or more records from the letter_category table by a where clause.
        ''' </summary>
        ''' <param name="whereSQL">An SQL WHERE clause (not including the WHERE itself).</param>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM letter_category")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

#End Region

#Region "Misc methods"

        ''' <summary>
        ''' Gets a count of letter_category records.
        ''' </summary>
        ''' <returns>An integer.</returns>
        Public Shared Function [CountAll]() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a count of letter_category records matching a SQL where clause.
        ''' </summary>
        ''' <param name="whereSQL">An SQL WHERE clause (not including the WHERE itself).</param>
        ''' <returns>An integer.</returns>
        Public Shared Function [CountByWhere](ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM letter_category ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Gets a New ID for the Letter Category record.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('letter_category_letter_category_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

        ''' <summary>
        ''' Gets a list of Valid Letter Category.
        ''' </summary>
        Public Shared Function GetValidData() As List(Of FENDAZA.Business.Letter_category)

            Dim sql As New StringBuilder
            sql.Append(String.Format("data_state = {0}", Utility.ToSqlValue(DataState.Fixed)))
            sql.Append(" ORDER BY seq")

            Return GetByWhere(sql.ToString)

        End Function

        ''' <summary>
        ''' Get Next Available Sequence no. for the Letter category
        ''' </summary>
        Public Shared Function GetNextSEQ() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM Letter_category")
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

    End Class

End Namespace
