Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports System.Text

Namespace Managers
    ''' <summary>
    ''' Reads and writes rows of the disease_modifier_set table by building SQL text and passing it
    ''' to DataHandler; every member is Shared, so no state is kept between calls. Reads copy each
    ''' result row column by column into a Business.Disease_modifier_set or a
    ''' Disease_modifier_setTable row, and the same eleven-column mapping is repeated in three
    ''' methods, so a column change must touch all of them plus Insert and Update. Rows are
    ''' soft-deleted by setting data_state to Deleted: the fixed-filter reads and counts skip such
    ''' rows, while the ...ByWhere methods apply only the caller's condition. Insert writes the id
    ''' it is given, so a new object needs an id, for example from GetNewID, before it is inserted.
    ''' </summary>
    Public NotInheritable Class Disease_modifier_setManager

#Region "Public Methods -------------------------------------------------------"

#Region "Read..."
        ''' <summary>
        ''' 主キーを指定してレコードを取得します。
        ''' </summary>
        ''' <returns>レコードが存在しない場合はNothing</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal disease_modifier_set_id As Integer) As Business.Disease_modifier_set

            ' The key goes through Utility.ToSqlValue and Deleted rows are filtered out, so a
            ' soft-deleted id returns Nothing just as an absent id does.
            Dim _sql As StringBuilder = New StringBuilder
            _sql.Append("SELECT * FROM disease_modifier_set WHERE ")
            _sql.Append(String.Format("disease_modifier_set_id = {0}", Utility.ToSqlValue(disease_modifier_set_id)))
            _sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString)

            If _dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is mapped; any further rows are ignored.
            Dim _dr As DataRow = _dt.Rows(0)
            Dim _biz As New Business.Disease_modifier_set

            ' Each column is converted through the Utility Null helpers, and the two enum columns
            ' are cast from the integer result; keep this list in step with GetByWhere and
            ' GetTableByWhere.
            _biz.Disease_modifier_set_id = Utility.NullToZero(_dr("Disease_modifier_set_id"))
            _biz.Disease_set_id = Utility.NullToZero(_dr("Disease_set_id"))
            _biz.Disease_code_kbn = CType(Utility.NullToZero(_dr("Disease_code_kbn")), Enums.DiseaseCodeKbn)
            _biz.Seq = Utility.NullToZero(_dr("Seq"))
            _biz.Disease_code = Utility.NullToString(_dr("Disease_code"))
            _biz.Base_id = Utility.NullToZero(_dr("Base_id"))
            _biz.Create_date = Utility.NullToDate(_dr("Create_date"))
            _biz.Create_user_id = Utility.NullToZero(_dr("Create_user_id"))
            _biz.Update_date = Utility.NullToDate(_dr("Update_date"))
            _biz.Update_user_id = Utility.NullToZero(_dr("Update_user_id"))
            _biz.Data_state = CType(Utility.NullToZero(_dr("Data_state")), Enums.DataState)

            Return _biz

        End Function

        ''' <summary>
        ''' レコードをすべて取得します。
        ''' </summary>
        ''' <returns>レコードが存在しない場合は空のコレクション</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.Disease_modifier_set)
            ' Delegates to GetByWhere with the non-deleted filter, so Deleted rows never appear
            ' and an empty list comes back when nothing matches.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定したWHERE句に一致するレコードをすべて取得します。
        ''' </summary>
        ''' <returns>レコードが存在しない場合は空のコレクション</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Disease_modifier_set)

            ' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such as
            ' ORDER BY, which GetByDiseaseSetId relies on. An empty string selects every row,
            ' Deleted ones included, and Nothing throws a NullReferenceException at the Length
            ' check.
            Dim _sql As StringBuilder = New StringBuilder
            _sql.Append("SELECT * FROM disease_modifier_set")
            If whereSQL.Length > 0 Then
                _sql.Append(" WHERE ")
                _sql.Append(whereSQL)
            End If
            Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString)
            Dim _list As New List(Of Business.Disease_modifier_set)

            ' One new object is built per row and added in the order the database returns them; no
            ' rows gives an empty list.
            For Each _dr As DataRow In _dt.Rows
                Dim _biz As New Business.Disease_modifier_set
                _biz.Disease_modifier_set_id = Utility.NullToZero(_dr("Disease_modifier_set_id"))
                _biz.Disease_set_id = Utility.NullToZero(_dr("Disease_set_id"))
                _biz.Disease_code_kbn = CType(Utility.NullToZero(_dr("Disease_code_kbn")), Enums.DiseaseCodeKbn)
                _biz.Seq = Utility.NullToZero(_dr("Seq"))
                _biz.Disease_code = Utility.NullToString(_dr("Disease_code"))
                _biz.Base_id = Utility.NullToZero(_dr("Base_id"))
                _biz.Create_date = Utility.NullToDate(_dr("Create_date"))
                _biz.Create_user_id = Utility.NullToZero(_dr("Create_user_id"))
                _biz.Update_date = Utility.NullToDate(_dr("Update_date"))
                _biz.Update_user_id = Utility.NullToZero(_dr("Update_user_id"))
                _biz.Data_state = CType(Utility.NullToZero(_dr("Data_state")), Enums.DataState)
                _list.Add(_biz)
            Next

            Return _list

        End Function

        ''' <summary>
        ''' レコードをすべて取得してテーブルで返します。
        ''' </summary>
        ''' <returns>レコードが存在しない場合は空のテーブル</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Disease_modifier_setTable
            ' Same filter as GetAll, but the rows are returned in the typed table instead of a
            ' list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定したWHERE句に一致するレコードをすべて取得してテーブルで返します。
        ''' </summary>
        ''' <returns>レコードが存在しない場合は空のテーブル</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Disease_modifier_setTable

            ' WHERE handling matches GetByWhere: text is appended verbatim and an empty string
            ' means no filter.
            Dim _sql As New StringBuilder
            _sql.Append("SELECT * FROM disease_modifier_set")
            If whereSQL.Length > 0 Then
                _sql.Append(" WHERE ")
                _sql.Append(whereSQL)
            End If
            Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString)
            Dim _tbl As New Disease_modifier_setTable

            For Each _dr As DataRow In _dt.Rows
                ' Each row comes from the table's own factory and must be added with
                ' AddDisease_modifier_setRow to become part of the table; the field mapping
                ' mirrors GetByWhere.
                Dim _row As Disease_modifier_setRow = _tbl.NewDisease_modifier_setRow()
                _row.Disease_modifier_set_id = Utility.NullToZero(_dr("Disease_modifier_set_id"))
                _row.Disease_set_id = Utility.NullToZero(_dr("Disease_set_id"))
                _row.Disease_code_kbn = CType(Utility.NullToZero(_dr("Disease_code_kbn")), Enums.DiseaseCodeKbn)
                _row.Seq = Utility.NullToZero(_dr("Seq"))
                _row.Disease_code = Utility.NullToString(_dr("Disease_code"))
                _row.Base_id = Utility.NullToZero(_dr("Base_id"))
                _row.Create_date = Utility.NullToDate(_dr("Create_date"))
                _row.Create_user_id = Utility.NullToZero(_dr("Create_user_id"))
                _row.Update_date = Utility.NullToDate(_dr("Update_date"))
                _row.Update_user_id = Utility.NullToZero(_dr("Update_user_id"))
                _row.Data_state = CType(Utility.NullToZero(_dr("Data_state")), Enums.DataState)
                _tbl.AddDisease_modifier_setRow(_row)
            Next

            Return _tbl

        End Function

#End Region
#Region "Write..."
        ''' <summary>
        ''' レコードを追加します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Disease_modifier_set)

            ' 有効でない場合は例外をスロー
            If Not biz.IsValid Then
                ' Validation runs before any SQL is built, so an invalid object never reaches
                ' DataHandler; the exception message is the text of its broken-rules list.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' Insert and Update take Models.Disease_modifier_set, while the reads return
            ' Business.Disease_modifier_set. The column names and the VALUES list below are
            ' matched by position, so a new column must be added to both in the same place.
            Dim _sql As New StringBuilder
            _sql.Append("INSERT INTO disease_modifier_set (")
            _sql.Append("disease_modifier_set_id")
            _sql.Append(",disease_set_id")
            _sql.Append(",disease_code_kbn")
            _sql.Append(",seq")
            _sql.Append(",disease_code")
            _sql.Append(",base_id")
            _sql.Append(",create_date")
            _sql.Append(",create_user_id")
            _sql.Append(",update_date")
            _sql.Append(",update_user_id")
            _sql.Append(",data_state")
            _sql.Append(")")
            _sql.Append(" VALUES (")
            ' The id is written exactly as supplied rather than generated here, so it must already
            ' be set, typically from GetNewID.
            _sql.Append(Utility.ToSqlValue(biz.Disease_modifier_set_id))

            _sql.Append(", " + Utility.ToSqlValue(biz.Disease_set_id))
            _sql.Append(", " + Utility.ToSqlValue(biz.Disease_code_kbn))
            _sql.Append(", " + Utility.ToSqlValue(biz.Seq))
            _sql.Append(", " + Utility.ToSqlValue(biz.Disease_code))
            _sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            _sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            _sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            _sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            _sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            _sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            _sql.Append(")")
            DataHandler.Insert(_sql.ToString)

        End Sub

        ''' <summary>
        ''' レコードを更新します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Disease_modifier_set)

            ' 有効でない場合は例外をスロー
            If Not biz.IsValid Then
                ' Same validation as Insert; nothing is sent to the database when the object fails
                ' its rules.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so the object must still carry its original creation values or they
            ' will be replaced. AppendLine puts line breaks between assignments, which SQL treats
            ' as whitespace.
            Dim _sql As New StringBuilder
            _sql.Append("UPDATE disease_modifier_set SET ")

            _sql.AppendLine(String.Format("disease_set_id = {0}", Utility.ToSqlValue(biz.Disease_set_id)))
            _sql.AppendLine(String.Format(", disease_code_kbn = {0}", Utility.ToSqlValue(biz.Disease_code_kbn)))
            _sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            _sql.AppendLine(String.Format(", disease_code = {0}", Utility.ToSqlValue(biz.Disease_code)))
            _sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            _sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            _sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            _sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            _sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            _sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' The row is matched by id alone, with no data_state check, so a Deleted row can be
            ' updated and even restored by setting Data_state.
            _sql.Append(String.Format(" WHERE disease_modifier_set_id = {0}", Utility.ToSqlValue(biz.Disease_modifier_set_id)))
            DataHandler.Update(_sql.ToString)

        End Sub

        ''' <summary>
        ''' 主キーを指定してレコードを削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal disease_modifier_set_id As Integer)
            ' Removes the row outright regardless of data_state, unlike
            ' LogicalDeleteByDiseaseSetId, which only marks rows as Deleted.
            Dim _sql As New StringBuilder
            _sql.Append("DELETE FROM disease_modifier_set WHERE ")
            _sql.Append(String.Format("disease_modifier_set_id = {0}", Utility.ToSqlValue(disease_modifier_set_id)))
            DataHandler.Delete(_sql.ToString)
        End Sub

        ''' <summary>
        ''' 指定したWHERE句に一致するレコードを削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim _sql As New StringBuilder
            _sql.Append("DELETE FROM disease_modifier_set")
            ' Unlike the read methods, an empty whereSQL is not special-cased: WHERE is always
            ' emitted, so the caller must supply a condition.
            _sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(_sql.ToString)
        End Sub

#End Region
#Region "Others..."
        ''' <summary>
        ''' レコードの総数を返します。
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows not marked Deleted, matching what GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定したWHERE句に一致するレコードの数を返します。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' The count comes from loading every matching row and taking Rows.Count rather than
            ' from SELECT COUNT, so its cost grows with the number of rows; the trailing space
            ' before " WHERE " only doubles a space.
            Dim _sql As New StringBuilder
            _sql.Append("SELECT * FROM disease_modifier_set ")
            If whereSQL.Length > 0 Then
                _sql.Append(" WHERE ")
                _sql.Append(whereSQL)
            End If
            Dim _dt As DataTable = DataHandler.GetDataTable(_sql.ToString)
            Return _dt.Rows.Count
        End Function

        ''' <summary>
        ''' 新しいIDを返します。
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim _sql As New StringBuilder
            ' PostgreSQL NEXTVAL advances the sequence on every call, so each call returns a new
            ' value, and a value fetched but never inserted is simply skipped.
            _sql.Append("SELECT NEXTVAL('disease_modifier_set_disease_modifier_set_id_seq')")
            Return CInt(DataHandler.GetScalar(_sql.ToString))
        End Function

        ''' <summary>
        ''' 新しいSEQを返します。
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim _sql As New StringBuilder
            ' The maximum is taken over all non-deleted rows in the whole table, not per disease
            ' set. For example, active seqs 1, 2 and 5 plus a Deleted row with seq 7 give 6, and
            ' with no active rows COALESCE yields 0 + 1 = 1.
            _sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM disease_modifier_set")
            _sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return CInt(DataHandler.GetScalar(_sql.ToString))
        End Function

#End Region
#Region "Custom..."

#Region "GetNewSEQ"
#End Region

#Region "GetByKey"

#End Region

#Region "GetByCode"

#End Region

#Region "GetByName"

#End Region

#Region "LogicalDelete..."
        ''' <summary>
        ''' Marks every active row of one disease set as Deleted with the supplied update stamp in a
        ''' single UPDATE. Rows that are already Deleted are excluded, so their earlier update_date
        ''' and update_user_id stay as they were; if the set has no active rows, the statement
        ''' matches nothing.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByDiseaseSetId(ByVal disease_set_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
            Dim _sql As New StringBuilder
            _sql.Append("UPDATE disease_modifier_set SET ")
            _sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            _sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            _sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            _sql.Append(String.Format(" WHERE disease_set_id = {0}", Utility.ToSqlValue(disease_set_id)))
            _sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            DataHandler.Update(_sql.ToString)
        End Sub
#End Region

#Region "GetByDiseaseSetId"
        ''' <summary>
        ''' 指定した親IDを持つ全てのレコードを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByDiseaseSetId(ByVal disease_set_id As Integer) As List(Of Business.Disease_modifier_set)
            ' disease_set_id is formatted directly rather than through ToSqlValue; as an Integer
            ' it becomes just its digits, so 12 gives "disease_set_id = 12".
            Dim _sql As New StringBuilder
            _sql.Append(String.Format("disease_set_id = {0}", disease_set_id))
            _sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The ORDER BY travels inside the where text because GetByWhere appends it verbatim;
            ' results come back grouped by disease_code_kbn and then ordered by seq.
            _sql.Append(" ORDER BY disease_set_id, disease_code_kbn, seq")
            Return GetByWhere(_sql.ToString)
        End Function
#End Region

#End Region

#End Region

    End Class
End Namespace
