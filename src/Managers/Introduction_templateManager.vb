Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Models

Namespace Managers
    ''' <summary>
    ''' Each method rebuilds the full SQL text from the introduction_template columns and hands it
    ''' to DataHandler, so nothing is cached between calls. Reads map every column onto either a
    ''' Business.Introduction_template object or a Schema.Introduction_templateRow. Most convenience
    ''' reads exclude rows whose data_state equals Enums.DataState.Deleted. The *ByWhere methods
    ''' take a raw SQL fragment and add no such filter themselves. A column added to the table has
    ''' to be added to all three read mappings, Insert and Update.
    ''' </summary>
    Public NotInheritable Class Introduction_templateManager

#Region " Property Methods "

        ''' <summary>
        ''' DataObjectMethod only marks the method for data-source designers such as
        ''' ObjectDataSource; it does not change behaviour. The lookup combines the id match with
        ''' the data_state filter, so a row that still exists but is marked Deleted returns Nothing,
        ''' exactly like an id that is absent.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey _
            (ByVal introduction_template_id As Integer _
        ) As Business.Introduction_template

            ' The id goes through Utility.ToSqlValue and is embedded as text, like every value in
            ' this class, rather than being passed as a command parameter.
            Dim strSQL As New StringBuilder

            strSQL.Append("SELECT * FROM introduction_template WHERE ")
            strSQL.Append(String.Format("introduction_template_id = {0}", _
                                        Utility.ToSqlValue(introduction_template_id)))
            strSQL.Append(String.Format(" AND data_state <> {0}", _
                                        Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dataTable As DataTable = DataHandler.GetDataTable(strSQL.ToString)

            ' Returning Nothing on an empty result means callers must test for Nothing before
            ' reading any property.
            If dataTable.Rows.Count = 0 Then Return Nothing

            ' If more than one row ever matched, only the first one returned would be used; the
            ' rest are ignored.
            Dim dataRow As DataRow = dataTable.Rows(0)
            Dim biz As New Business.Introduction_template

            ' The column names here differ in case from the SQL text, for example
            ' Introduction_template_id. DataRow.Item still resolves them because the
            ' DataColumnCollection lookup falls back to a case-insensitive match when no exact
            ' match exists.
            biz.Introduction_template_id = Utility.NullToZero(dataRow.Item("Introduction_template_id"))
            biz.Introduction_template_name = Utility.NullToString(dataRow.Item("Introduction_template_name"))
            biz.Institution_id = Utility.NullToZero(dataRow.Item("Institution_id"))
            biz.Zipcode = Utility.NullToString(dataRow.Item("Zipcode"))
            biz.Address1 = Utility.NullToString(dataRow.Item("Address1"))
            biz.Address2 = Utility.NullToString(dataRow.Item("Address2"))
            biz.Doctor = Utility.NullToString(dataRow.Item("Doctor"))
            biz.Name_title_kbn = Utility.NullToZero(dataRow.Item("Name_title_kbn"))
            biz.Diseasename = Utility.NullToString(dataRow.Item("Diseasename"))
            biz.Introduction_goal = Utility.NullToString(dataRow.Item("Introduction_goal"))
            biz.Anamnesis = Utility.NullToString(dataRow.Item("Anamnesis"))
            biz.Condition = Utility.NullToString(dataRow.Item("Condition"))
            biz.Meidcal = Utility.NullToString(dataRow.Item("Meidcal"))
            biz.Drug_now = Utility.NullToString(dataRow.Item("Drug_now"))
            biz.Remarks = Utility.NullToString(dataRow.Item("Remarks"))
            biz.Seq = Utility.NullToZero(dataRow.Item("Seq"))
            biz.Services = Utility.NullToString(dataRow.Item("Services"))
            biz.Content = Utility.NullToString(dataRow.Item("Content"))
            biz.Institution_name = Utility.NullToString(dataRow.Item("Institution_name"))
            biz.Base_id = Utility.NullToZero(dataRow.Item("Base_id"))
            ' The two date columns use NullToDate, the numeric ones NullToZero and the text ones
            ' NullToString. Each column uses the helper that matches its property type.
            biz.Create_date = Utility.NullToDate(dataRow.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dataRow.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dataRow.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dataRow.Item("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dataRow.Item("Data_state"))

            Return biz
        End Function

#End Region

#Region " Other Methods "

        ''' <summary>
        ''' Returns every row matching the caller's condition, including Deleted rows unless the
        ''' condition itself excludes them. GetAll is the filtered, seq-ordered variant built on top
        ''' of this method.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Introduction_template)

            Dim strSQL As New StringBuilder

            strSQL.Append("SELECT * FROM introduction_template")

            ' An empty string selects the whole table. Nothing is not accepted, because .Length is
            ' read on it before any check. The fragment is appended verbatim after WHERE, so it
            ' may also carry trailing clauses such as ORDER BY, but it cannot be only an ORDER BY,
            ' since WHERE always precedes it.
            If whereSQL.Length > 0 Then
                strSQL.Append(" WHERE ")
                strSQL.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(strSQL.ToString)

            Dim list As New List(Of Business.Introduction_template)

            ' A new business object is created for every row, so the list holds independent
            ' objects in the order the database returned them. No order is guaranteed unless the
            ' fragment supplies one.
            For Each dataRow As DataRow In dataTable.Rows
                Dim biz As New Business.Introduction_template
                biz.Introduction_template_id = Utility.NullToZero(dataRow.Item("Introduction_template_id"))
                biz.Introduction_template_name = Utility.NullToString(dataRow.Item("Introduction_template_name"))
                biz.Institution_id = Utility.NullToZero(dataRow.Item("Institution_id"))
                biz.Zipcode = Utility.NullToString(dataRow.Item("Zipcode"))
                biz.Address1 = Utility.NullToString(dataRow.Item("Address1"))
                biz.Address2 = Utility.NullToString(dataRow.Item("Address2"))
                biz.Doctor = Utility.NullToString(dataRow.Item("Doctor"))
                biz.Name_title_kbn = Utility.NullToZero(dataRow.Item("Name_title_kbn"))
                biz.Diseasename = Utility.NullToString(dataRow.Item("Diseasename"))
                biz.Introduction_goal = Utility.NullToString(dataRow.Item("Introduction_goal"))
                biz.Anamnesis = Utility.NullToString(dataRow.Item("Anamnesis"))
                biz.Condition = Utility.NullToString(dataRow.Item("Condition"))
                biz.Meidcal = Utility.NullToString(dataRow.Item("Meidcal"))
                biz.Drug_now = Utility.NullToString(dataRow.Item("Drug_now"))
                biz.Remarks = Utility.NullToString(dataRow.Item("Remarks"))
                biz.Seq = Utility.NullToZero(dataRow.Item("Seq"))
                biz.Services = Utility.NullToString(dataRow.Item("Services"))
                biz.Content = Utility.NullToString(dataRow.Item("Content"))
                biz.Institution_name = Utility.NullToString(dataRow.Item("Institution_name"))
                biz.Base_id = Utility.NullToZero(dataRow.Item("Base_id"))
                biz.Create_date = Utility.NullToDate(dataRow.Item("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dataRow.Item("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dataRow.Item("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dataRow.Item("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dataRow.Item("Data_state"))
                list.Add(biz)
            Next

            Return list
        End Function

        ''' <summary>
        ''' Gives the same non-Deleted rows as GetAll, but as a typed Schema table instead of a
        ''' list, and without the ORDER BY seq.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.Introduction_templateTable

            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Same query shape as GetByWhere, including the optional WHERE and the absence of a
        ''' Deleted filter. The rows are copied into a new Schema.Introduction_templateTable, which
        ''' is not connected back to the database.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Introduction_templateTable

            Dim strSQL As New StringBuilder

            strSQL.Append("SELECT * FROM introduction_template")

            If whereSQL.Length > 0 Then
                strSQL.Append(" WHERE ")
                strSQL.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(strSQL.ToString)

            Dim biz As New Schema.Introduction_templateTable

            For Each dataRow As DataRow In dataTable.Rows
                ' NewIntroduction_templateRow only creates a detached row that carries the table's
                ' schema. The row is not part of the table until AddIntroduction_templateRow runs
                ' below, and skipping that call would return an empty table.
                Dim bizRow As Schema.Introduction_templateRow = biz.NewIntroduction_templateRow

                bizRow.Introduction_template_id = Utility.NullToZero(dataRow.Item("Introduction_template_id"))
                bizRow.Introduction_template_name = Utility.NullToString(dataRow.Item("Introduction_template_name"))
                bizRow.Institution_id = Utility.NullToZero(dataRow.Item("Institution_id"))
                bizRow.Zipcode = Utility.NullToString(dataRow.Item("Zipcode"))
                bizRow.Address1 = Utility.NullToString(dataRow.Item("Address1"))
                bizRow.Address2 = Utility.NullToString(dataRow.Item("Address2"))
                bizRow.Doctor = Utility.NullToString(dataRow.Item("Doctor"))
                bizRow.Name_title_kbn = Utility.NullToZero(dataRow.Item("Name_title_kbn"))
                bizRow.Diseasename = Utility.NullToString(dataRow.Item("Diseasename"))
                bizRow.Introduction_goal = Utility.NullToString(dataRow.Item("Introduction_goal"))
                bizRow.Anamnesis = Utility.NullToString(dataRow.Item("Anamnesis"))
                bizRow.Condition = Utility.NullToString(dataRow.Item("Condition"))
                bizRow.Meidcal = Utility.NullToString(dataRow.Item("Meidcal"))
                bizRow.Drug_now = Utility.NullToString(dataRow.Item("Drug_now"))
                bizRow.Remarks = Utility.NullToString(dataRow.Item("Remarks"))
                bizRow.Seq = Utility.NullToZero(dataRow.Item("Seq"))
                bizRow.Services = Utility.NullToString(dataRow.Item("Services"))
                bizRow.Content = Utility.NullToString(dataRow.Item("Content"))
                bizRow.Institution_name = Utility.NullToString(dataRow.Item("Institution_name"))
                bizRow.Base_id = Utility.NullToZero(dataRow.Item("Base_id"))
                bizRow.Create_date = Utility.NullToDate(dataRow.Item("Create_date"))
                bizRow.Create_user_id = Utility.NullToZero(dataRow.Item("Create_user_id"))
                bizRow.Update_date = Utility.NullToDate(dataRow.Item("Update_date"))
                bizRow.Update_user_id = Utility.NullToZero(dataRow.Item("Update_user_id"))
                bizRow.Data_state = Utility.NullToZero(dataRow.Item("Data_state"))


                ' Rows are attached in the order the query returned them.
                biz.AddIntroduction_templateRow(bizRow)
            Next

            Return biz

        End Function

        ''' <summary>
        ''' The validation runs before any SQL is built. An object that fails IsValid raises
        ''' InvalidBusinessObjectException, carrying the broken-rule text, and leaves the table
        ''' untouched.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Introduction_template)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim strSQL As New StringBuilder

            ' The id column is written explicitly with the object's current value, so
            ' Introduction_template_id has to be set beforehand, typically from GetNewID. The
            ' sequence is not applied here automatically.
            strSQL.Append("INSERT INTO introduction_template (")
            strSQL.Append("introduction_template_id")
            strSQL.Append(",introduction_template_name")
            strSQL.Append(",institution_id")
            strSQL.Append(",zipcode")
            strSQL.Append(",address1")
            strSQL.Append(",address2")
            strSQL.Append(",doctor")
            strSQL.Append(",name_title_kbn")
            strSQL.Append(",diseasename")
            strSQL.Append(",introduction_goal")
            strSQL.Append(",anamnesis")
            strSQL.Append(",condition")
            strSQL.Append(",meidcal")
            strSQL.Append(",drug_now")
            strSQL.Append(",remarks")
            strSQL.Append(",seq")
            strSQL.Append(",services")
            strSQL.Append(",content")
            strSQL.Append(",institution_name")
            strSQL.Append(",base_id")
            strSQL.Append(",create_date")
            strSQL.Append(",create_user_id")
            strSQL.Append(",update_date")
            strSQL.Append(",update_user_id")
            strSQL.Append(",data_state")

            ' The column list above and the VALUES list below must stay in the same order, 25
            ' entries each. Adding or moving a column on only one side would shift every later
            ' value into the wrong column.
            strSQL.Append(")")
            strSQL.Append(" VALUES (")
            ' Only the first value has no leading comma, which keeps the VALUES list well formed.
            strSQL.Append(Utility.ToSqlValue(biz.Introduction_template_id))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Introduction_template_name))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Institution_id))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Zipcode))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Address1))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Address2))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Doctor))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Name_title_kbn))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Diseasename))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Introduction_goal))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Anamnesis))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Condition))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Meidcal))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Drug_now))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Remarks))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Services))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Content))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Institution_name))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))

            strSQL.Append(")")

            DataHandler.Insert(strSQL.ToString)
        End Sub

        ''' <summary>
        ''' Validation works as in Insert. The row to change is chosen only by
        ''' Introduction_template_id, and Deleted rows are not excluded, so a Deleted row can still
        ''' be overwritten.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Introduction_template)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim strSQL As New StringBuilder

            ' Every column except the id is rewritten, including create_date and create_user_id.
            ' The object should therefore be one loaded from the database, for example by
            ' GetByPrimaryKey, or the creation fields will be replaced with whatever the object
            ' holds.
            strSQL.Append("UPDATE introduction_template SET ")
            ' AppendLine puts a line break after each assignment. Inside SQL these breaks are only
            ' whitespace, so the statement reads the same as a single line.
            strSQL.AppendLine(String.Format("introduction_template_name = {0}", Utility.ToSqlValue(biz.Introduction_template_name)))
            strSQL.AppendLine(String.Format(", institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))
            strSQL.AppendLine(String.Format(", zipcode = {0}", Utility.ToSqlValue(biz.Zipcode)))
            strSQL.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
            strSQL.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
            strSQL.AppendLine(String.Format(", doctor = {0}", Utility.ToSqlValue(biz.Doctor)))
            strSQL.AppendLine(String.Format(", name_title_kbn = {0}", Utility.ToSqlValue(biz.Name_title_kbn)))
            strSQL.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue(biz.Diseasename)))
            strSQL.AppendLine(String.Format(", introduction_goal = {0}", Utility.ToSqlValue(biz.Introduction_goal)))
            strSQL.AppendLine(String.Format(", anamnesis = {0}", Utility.ToSqlValue(biz.Anamnesis)))
            strSQL.AppendLine(String.Format(", condition = {0}", Utility.ToSqlValue(biz.Condition)))
            strSQL.AppendLine(String.Format(", meidcal = {0}", Utility.ToSqlValue(biz.Meidcal)))
            strSQL.AppendLine(String.Format(", drug_now = {0}", Utility.ToSqlValue(biz.Drug_now)))
            strSQL.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
            strSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            strSQL.AppendLine(String.Format(", services = {0}", Utility.ToSqlValue(biz.Services)))
            strSQL.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue(biz.Content)))
            strSQL.AppendLine(String.Format(", institution_name = {0}", Utility.ToSqlValue(biz.Institution_name)))
            strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The leading space separates WHERE from the last assignment. Because Append is used
            ' here, no trailing line break is added.
            strSQL.Append(String.Format(" WHERE introduction_template_id = {0}", Utility.ToSqlValue(biz.Introduction_template_id)))

            DataHandler.Update(strSQL.ToString)
        End Sub

        ''' <summary>
        ''' Removes the row physically regardless of its data_state. This differs from the reads
        ''' above, where a Deleted row is merely hidden but still kept in the table.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete _
        ( _
            ByVal introduction_template_id As Integer _
        )

            Dim strSQL As New StringBuilder

            strSQL.Append("DELETE FROM introduction_template WHERE ")
            strSQL.Append(String.Format("introduction_template_id = {0}", _
                                        Utility.ToSqlValue(introduction_template_id)))

            DataHandler.Delete(strSQL.ToString)
        End Sub

        ''' <summary>
        ''' WHERE is always written, unlike in the read methods, so whereSQL must contain a real
        ''' condition. The fragment is inserted as-is and adds no data_state filter.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim strSQL As New StringBuilder

            strSQL.Append("DELETE FROM introduction_template")
            strSQL.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(strSQL.ToString)
        End Sub

        ''' <summary>
        ''' Counts only the rows that are not Deleted, which matches the rows GetTable and GetAll
        ''' would return.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            Return CountByWhere(String.Format("data_state <> {0}", _
                                            Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' The rows themselves are fetched and counted in memory rather than with COUNT(*), so the
        ''' cost grows with the number of matching rows. An empty fragment counts the whole table,
        ''' Deleted rows included.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim strSQL As New StringBuilder

            ' The trailing space here plus the leading space of " WHERE " produces a double space,
            ' which SQL ignores.
            strSQL.Append("SELECT * FROM introduction_template ")

            If whereSQL.Length > 0 Then
                strSQL.Append(" WHERE ")
                strSQL.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(strSQL.ToString)

            Return dataTable.Rows.Count

        End Function

        ''' <summary>
        ''' NEXTVAL advances the database sequence on every call, even if the caller never inserts a
        ''' row. A value is not handed out again, so the ids can have gaps.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim strSQL As New StringBuilder

            strSQL.Append("SELECT NEXTVAL('introduction_template_introduction_template_id_seq')")

            Return DataHandler.GetScalar(strSQL.ToString)
        End Function

        ''' <summary>
        ''' Derives the next display order from the live rows: the highest seq among non-Deleted
        ''' rows plus one. For example, live seqs 1, 2 and 5 and a Deleted row with seq 7 give 6.
        ''' When no live row exists, COALESCE turns the NULL maximum into 0, so the result is 1.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer

            Dim strSQL As New StringBuilder

            ' SEQ取得SQL
            strSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM introduction_template")

            ' データ削除フラグSQL追加
            strSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

            ' The scalar from DataHandler.GetScalar is returned as the Integer result, as in
            ' GetNewID.
            Return DataHandler.GetScalar(strSQL.ToString)

        End Function

        '****************************************************************************
        '■機能   ：全件取得
        '****************************************************************************
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Introduction_template)

            ' The ORDER BY is placed inside the condition text. GetByWhere appends the fragment
            ' right after WHERE, which yields SELECT * FROM introduction_template WHERE data_state
            ' <> (Deleted value) ORDER BY seq, so the list comes back sorted by seq with Deleted
            ' rows left out.
            Dim whereSQL As String

            ' データ削除フラグ
            whereSQL = String.Format("data_state <> {0} ORDER BY seq", _
                                              Utility.ToSqlValue(Enums.DataState.Deleted))

            ' 取得と返却
            Return GetByWhere(whereSQL)


        End Function
#End Region

    End Class
End Namespace
