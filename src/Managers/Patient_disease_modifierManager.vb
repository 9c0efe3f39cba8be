Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers

    ''' <summary>
    ''' patient_disease_modifierテーブルに対する操作を実装する静的クラスです.
    ''' </summary>
    Public NotInheritable Class Patient_disease_modifierManager

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードを１件取得します。
        ''' </summary>
        ''' 
        ''' <returns>Patient_disease_modifierオブジェクト。該当レコードがない場合は Nothing</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(patient_disease_modifier_id As Int32) As Business.Patient_disease_modifier

            ' Looks up one row by its key, leaving out rows whose data_state marks them as
            ' logically deleted. A deleted id and a missing id both come back as Nothing, so
            ' callers cannot tell the two apart. Each column is passed through a NullTo helper
            ' from Utility before it is assigned.
            Dim biz As Business.Patient_disease_modifier
            Dim dt As DataTable
            Dim dr As DataRow

            ' SQL作成
            ' 引数に削除フラグは無いが全てのフィールドが必須項目なので、論理削除されたレコードは除外
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM patient_disease_modifier WHERE ")
            ' The first Append ends with "WHERE ", so the id condition can follow directly. The
            ' data_state condition that comes next needs its leading " AND " with the space.
            sql.Append(String.Format("patient_disease_modifier_id = {0}", ToSqlValue(patient_disease_modifier_id)))
            sql.Append(String.Format(" AND data_state <> {0}", (Utility.ToSqlValue(Enums.DataState.Deleted))))

            ' データベースから取得
            dt = DataHandler.GetDataTable(sql.ToString())
            ' An empty result returns Nothing rather than an empty object, so callers must check
            ' for Nothing. If more than one row matched, only the first would be used.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' データ設定
            dr = dt.Rows(0)
            ' The Pascal-cased names used here still find the lower-case columns returned by
            ' SELECT *, because DataTable column lookup by name falls back to a case-insensitive
            ' match. These eleven assignments are repeated in GetByWhere and GetTableByWhere, so a
            ' new or renamed column must be changed in all three places.
            biz = New Business.Patient_disease_modifier()
            biz.Patient_disease_modifier_id = NullToZero(dr("Patient_disease_modifier_id"))
            biz.Patient_disease_id = NullToZero(dr("Patient_disease_id"))
            ' CType only casts the integer to DiseaseCodeKbn and does not check that the value is
            ' a defined member. A number with no matching member still passes through as an enum
            ' value.
            biz.Disease_code_kbn = CType(NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
            biz.Seq = NullToZero(dr("Seq"))
            biz.Disease_code = NullToString(dr("Disease_code"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            ' Data_state is cast the same way. A row read here can never carry DataState.Deleted,
            ' because the query already excludes it.
            biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

            ' The object is built fresh from the row and is not linked to the DataTable
            ' afterwards.
            Return biz

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードを全件取得します.
        ''' </summary>
        ''' 
        ''' <returns>Patient_disease_modifierオブジェクトのリスト</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Patient_disease_modifier)

            ' Applies only the not-deleted filter and adds no ORDER BY. The order of the list is
            ' therefore whatever the database returns.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードを任意のWHERE
        ''' 句で取得します.
        ''' </summary>
        ''' 
        ''' <param name="whereSQL">WHERE句の文字列</param>
        ''' 
        ''' <returns>Patient_disease_modifierオブジェクトのリスト</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Patient_disease_modifier)

            ' Shared by GetAll and GetByPatientDiseaseId as the one place that turns query rows
            ' into Business objects.
            Dim dt As DataTable
            Dim list As List(Of Business.Patient_disease_modifier)

            ' SQL作成
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM patient_disease_modifier")
            ' whereSQL is appended verbatim, so it can carry a trailing ORDER BY, as
            ' GetByPatientDiseaseId does. An empty string drops the WHERE clause, which returns
            ' every row, deleted ones included. A Nothing argument throws at .Length.
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' データベースから取得
            dt = DataHandler.GetDataTable(sql.ToString())
            ' The list is created even when no rows come back, so callers get an empty list and
            ' never Nothing.
            list = New List(Of Business.Patient_disease_modifier)

            ' Rows are mapped in the order the DataTable holds them, so any ORDER BY passed in
            ' whereSQL carries through to the list.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Business.Patient_disease_modifier()
                biz.Patient_disease_modifier_id = NullToZero(dr("Patient_disease_modifier_id"))
                biz.Patient_disease_id = NullToZero(dr("Patient_disease_id"))
                biz.Disease_code_kbn = CType(NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                biz.Seq = NullToZero(dr("Seq"))
                biz.Disease_code = NullToString(dr("Disease_code"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

                ' Each row becomes a separate Business object. Changing the list later does not
                ' touch the database.
                list.Add(biz)
            Next

            Return list

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードを全件取得して、
        ''' データセットのテーブルを返します.
        ''' </summary>
        ''' 
        ''' <returns>Patient_disease_modifierTableオブジェクト</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.Patient_disease_modifierTable

            ' Same not-deleted filter as GetAll, but the result is a typed Schema table instead of
            ' a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードを任意のWHERE
        ''' 句で取得して、データセットのテーブルを返します.
        ''' </summary>
        ''' 
        ''' <param name="whereSQL">WHERE句の文字列</param>
        ''' 
        ''' <returns>Patient_disease_modifierTableオブジェクト</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Patient_disease_modifierTable

            ' Builds its query exactly as GetByWhere does, with the same rules for empty and
            ' verbatim whereSQL. Only the target type differs.
            Dim dt As DataTable

            ' SQL作成
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM patient_disease_modifier")
            ' An empty whereSQL drops the WHERE clause here too, which returns all rows, deleted
            ' ones included.
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' データベースから取得
            dt = DataHandler.GetDataTable(sql.ToString())

            ' データセットに移し変え
            Dim table As New Schema.Patient_disease_modifierTable()
            For Each dr As DataRow In dt.Rows
                ' The row is created from the typed table's schema but only joins the table when
                ' AddPatient_disease_modifierRow runs at the end of each pass.
                Dim row As Schema.Patient_disease_modifierRow = table.NewPatient_disease_modifierRow()
                row.Patient_disease_modifier_id = NullToZero(dr("Patient_disease_modifier_id"))
                row.Patient_disease_id = NullToZero(dr("Patient_disease_id"))
                row.Disease_code_kbn = CType(NullToZero(dr("Disease_code_kbn")), DiseaseCodeKbn)
                row.Seq = NullToZero(dr("Seq"))
                row.Disease_code = NullToString(dr("Disease_code"))
                row.Base_id = NullToZero(dr("Base_id"))
                row.Create_date = NullToDate(dr("Create_date"))
                row.Create_user_id = NullToZero(dr("Create_user_id"))
                row.Update_date = NullToDate(dr("Update_date"))
                row.Update_user_id = NullToZero(dr("Update_user_id"))
                ' Data_state is cast to DataState without a range check, the same as in the other
                ' mappers.
                row.Data_state = CType(NullToZero(dr("Data_state")), DataState)

                ' Every field is set before the row is added, so the table never holds a
                ' half-filled row.
                table.AddPatient_disease_modifierRow(row)
            Next

            ' The returned table is filled only from memory. Its rows are not tied back to the
            ' query result.
            Return table

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルにレコードを追加します.
        ''' </summary>
        ''' 
        ''' <param name="biz">追加するデータを格納したPatient_disease_modifierオブジェクト</param>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Patient_disease_modifier)

            ' バリデート
            If (Not biz.IsValid) Then
                ' When IsValid is false, nothing is sent to the database. The exception text is
                ' whatever BrokenRulesList.ToString() produces. Insert and Update take
                ' Models.Patient_disease_modifier, while the read methods build
                ' Business.Patient_disease_modifier.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL作成
            Dim sql As New StringBuilder()
            ' The column list and the VALUES list must keep the same order and the same count of
            ' eleven. The key is taken from biz and not generated here, so the caller must fill it
            ' first, for example from GetNewID.
            sql.Append("INSERT INTO patient_disease_modifier (")
            sql.Append("patient_disease_modifier_id")
            sql.Append(",patient_disease_id")
            sql.Append(",disease_code_kbn")
            sql.Append(",seq")
            sql.Append(",disease_code")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Every value goes through ToSqlValue. Only the first value has no leading ", ", which
            ' keeps the list well formed.
            sql.Append(ToSqlValue(biz.Patient_disease_modifier_id))
            sql.Append(", " + ToSqlValue(biz.Patient_disease_id))
            sql.Append(", " + ToSqlValue(biz.Disease_code_kbn))
            sql.Append(", " + ToSqlValue(biz.Seq))
            sql.Append(", " + ToSqlValue(biz.Disease_code))
            sql.Append(", " + ToSqlValue(biz.Base_id))
            sql.Append(", " + ToSqlValue(biz.Create_date))
            sql.Append(", " + ToSqlValue(biz.Create_user_id))
            sql.Append(", " + ToSqlValue(biz.Update_date))
            sql.Append(", " + ToSqlValue(biz.Update_user_id))
            sql.Append(", " + ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' データベース更新
            DataHandler.Insert(sql.ToString())

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルのレコードを更新します.
        ''' </summary>
        ''' 
        ''' <param name="biz">更新するデータを格納したPatient_disease_modifierオブジェクト</param>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Patient_disease_modifier)

            ' バリデート
            If (Not biz.IsValid) Then
                ' Validation has the same rule as Insert: an invalid object throws before any SQL
                ' is built.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL作成
            Dim sql As New StringBuilder()
            ' SET writes every column except the key, including create_date and create_user_id.
            ' biz must therefore carry the original creation values, or they are overwritten.
            ' AppendLine puts line breaks between the assignments, and the database treats them as
            ' whitespace.
            sql.Append("UPDATE patient_disease_modifier SET ")
            sql.AppendLine(String.Format("patient_disease_id = {0}", ToSqlValue(biz.Patient_disease_id)))
            sql.AppendLine(String.Format(", disease_code_kbn = {0}", ToSqlValue(biz.Disease_code_kbn)))
            sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", disease_code = {0}", ToSqlValue(biz.Disease_code)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The WHERE clause matches on the key alone, with no data_state filter. An update
            ' therefore also applies to a row that is already logically deleted.
            sql.Append(String.Format(" WHERE patient_disease_modifier_id = {0}", ToSqlValue(biz.Patient_disease_modifier_id)))

            ' データベース更新
            DataHandler.Update(sql.ToString())

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルのレコードを削除します.
        ''' </summary>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(patient_disease_modifier_id As Int32)

            ' SQL作成
            Dim sql As New StringBuilder()
            ' This is a physical DELETE. It removes the row whatever its data_state, unlike
            ' LogicalDeleteByPatientDiseaseId, which only marks rows as Deleted.
            sql.Append("DELETE FROM patient_disease_modifier WHERE ")
            sql.Append(String.Format("patient_disease_modifier_id = {0}", ToSqlValue(patient_disease_modifier_id)))

            ' データベース更新
            DataHandler.Delete(sql.ToString())

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルの任意のWHERE句で取得されるレコードを削除します.
        ''' </summary>
        ''' 
        ''' <param name="whereSQL">WHERE句の文字列</param>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)

            ' SQL作成
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM patient_disease_modifier")
            ' Unlike GetByWhere, WHERE is always added here. whereSQL must therefore hold a
            ' condition, or the statement ends in a bare WHERE.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            ' データベース更新
            DataHandler.Delete(sql.ToString())

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルの全レコード数を返します.
        ''' </summary>
        ''' 
        ''' <returns>データベースから取得したレコード数</returns>
        ''' --------------------------------------------------------------------------------
        Public Shared Function CountAll() As Integer

            ' 検索処理呼び出し
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルから任意のWHERE
        ''' 句で取得されるレコード数を返します.
        ''' </summary>
        ''' 
        ''' <param name="whereSQL">WHERE句の文字列</param>
        ''' 
        ''' <returns>データベースから取得したレコード数</returns>
        ''' --------------------------------------------------------------------------------
        Public Shared Function CountByWhere(whereSQL As String) As Integer

            ' SQL作成
            Dim sql As New StringBuilder()
            ' Fetches the matching rows in full and returns how many there are. An empty whereSQL
            ' counts every row, deleted ones included, while CountAll passes the not-deleted
            ' filter.
            sql.Append("SELECT * FROM patient_disease_modifier ")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' データベースから取得
            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString())

            ' The count is taken from the DataTable in memory, so it reflects only the rows at the
            ' moment of the query.
            Return dt.Rows.Count

        End Function

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' 新しいデータを登録する際に利用できる patient_disease_modifier_id を返します.
        ''' </summary>
        ''' 
        ''' <returns>patient_disease_modifier_id カラムの新しい値</returns>
        ''' <remarks>
        ''' 利用できる値が戻り値としてリクエストされた場合、実際に値は消費されます. リクエストで返さ
        ''' れた値を使用しない場合でも値の再利用は行われません.
        ''' </remarks>
        ''' -------------------------------------------------------------------------------
        Public Shared Function GetNewID() As Integer

            ' SQL作成
            Dim sql As New StringBuilder()
            ' NEXTVAL is the PostgreSQL sequence function, and each call advances the sequence by
            ' one. The scalar is converted with CType, which throws an OverflowException if the
            ' sequence ever passes Int32.MaxValue.
            sql.Append("SELECT NEXTVAL('patient_disease_modifier_patient_disease_modifier_id_seq')")

            ' シーケンスから新しい値の取得
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' 新しいデータを登録する際に利用できる seq を返します.
        ''' </summary>
        ''' 
        ''' <returns>seq カラムの新しい値</returns>
        ''' -------------------------------------------------------------------------------
        Public Shared Function GetNewSEQ() As Integer

            ' SQL作成
            Dim sql As New StringBuilder()
            ' The maximum is taken over the whole table, not per patient_disease_id, and ignores
            ' deleted rows. For example, if the non-deleted seqs are 1, 2 and 5 and a deleted row
            ' has 7, the result is 6. With no non-deleted rows, COALESCE gives 0, so the result is
            ' 1.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM patient_disease_modifier")
            sql.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))

            ' 新しい値の取得
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' patient_disease_modifierテーブルのレコードを論理削除します.
        ''' </summary>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByPatientDiseaseId(patient_disease_id As Int32, update_date As DateTime, update_user_id As Int32)

            ' SQL作成
            Dim sql As New StringBuilder()
            ' Only the update stamps and data_state change. Every non-deleted row for the given
            ' patient_disease_id is marked at once. The key and the creation fields are left
            ' untouched.
            sql.Append("UPDATE patient_disease_modifier SET ")
            sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE patient_disease_id = {0}", ToSqlValue(patient_disease_id)))
            ' Because of this filter, rows that were already deleted keep their earlier
            ' update_date and update_user_id instead of being stamped again.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

            ' データベース更新
            DataHandler.Update(sql.ToString())

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' データベースから、patient_disease_modifierテーブルのレコードをpatient_disease_idで取得します。
        ''' </summary>
        ''' 
        ''' <returns>Patient_disease_modifierオブジェクトのリスト</returns>
        ''' --------------------------------------------------------------------------------
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatientDiseaseId(patient_disease_id As Int32) As List(Of Business.Patient_disease_modifier)

            ' SQL作成
            ' 引数に削除フラグは無いが全てのフィールドが必須項目なので、論理削除されたレコードは除外
            Dim sql As New StringBuilder()
            ' This builds only the fragment that GetByWhere appends after " WHERE ". The Int32 id
            ' is formatted directly as digits, so an id of 12 gives "patient_disease_id = 12 AND
            ' data_state <> … ORDER BY …".
            sql.Append(String.Format("patient_disease_id = {0}", patient_disease_id))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
            ' The ORDER BY rides inside the where text that GetByWhere appends verbatim. The list
            ' is therefore sorted by disease_code_kbn, then by seq, within the single
            ' patient_disease_id.
            sql.Append(" ORDER BY patient_disease_id, disease_code_kbn, seq")

            ' データベースから取得
            Return GetByWhere(sql.ToString())

        End Function

    End Class

End Namespace
