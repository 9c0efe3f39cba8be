Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports System.Text
Imports System.Collections.Generic

Namespace Managers

''' <summary>
''' patient_disease_userflg_view テーブルデータアクセスメソッド
''' </summary>
Public NotInheritable Class Patient_disease_userflg_viewManager

#Region "テーブル項目取得メソッド"

    ' 仮想テーブルのため、Getメソッドの実装はありません。

#End Region

#Region "Businessオブジェクト"

#Region "プライマリーキーによるデータ取得メソッド"

    ''' <summary>
    ''' パラメータに一致するレコードを取得します。
    ''' </summary>
    ''' <param name="patient_disease_id"></param>
    ''' <returns></returns>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal patient_disease_id As Integer) As Patient_disease_userflg_view

        ' Returns a single populated object, or Nothing when no live row carries the given id, so
        ' callers must check for Nothing before use.
        Dim business As Patient_disease_userflg_view
        Dim data_table As DataTable
        Dim data_row As DataRow

        Dim sql As StringBuilder

        ' SQL文生成
        sql = New StringBuilder()
        ' The view is queried with SELECT *, so every column read below by name must exist in its
        ' result. The DataRow indexer throws ArgumentException for an unknown column name.
        sql.Append("SELECT * FROM patient_disease_userflg_view WHERE ")
        ' The id is written into the SQL text through Utility.ToSqlValue rather than bound as a
        ' parameter, so the literal's form depends on that helper.
        sql.Append(String.Format("patient_disease_id = {0}", Utility.ToSqlValue(patient_disease_id)))
        ' Rows marked as deleted are excluded here, so an id whose row is deleted gives Nothing,
        ' just like an id that does not exist.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' SQL実行
        data_table = DataHandler.GetDataTable(sql.ToString())
        If data_table.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read. If the view returned several rows for one id, the rest would
        ' be ignored.
        data_row = data_table.Rows(0)

        ' データ設定
        business = New Patient_disease_userflg_view()
        ' DataTable column lookup by name ignores case, so these capitalised names match the
        ' lower-case columns of the view. Each value goes through the Utility conversion that
        ' matches the property's type (number, date, flag or text). The same nineteen assignments
        ' recur in GetByWhere, GetTableByWhere and GetPatientDiseaseUserFlg, so adding or renaming
        ' a column means changing all four.
        business.Patient_disease_id = Utility.NullToZero(data_row("Patient_disease_id"))
        business.Patient_id = Utility.NullToZero(data_row("Patient_id"))
        business.Start_date = Utility.NullToDate(data_row("Start_date"))
        business.End_date = Utility.NullToDate(data_row("End_date"))
        business.Syu_flag = Utility.NullToBool(data_row("Syu_flag"))
        business.Disease_code = Utility.NullToString(data_row("Disease_code"))
        business.Patient_disease_name = Utility.NullToString(data_row("Patient_disease_name"))
        business.Tokuteitaisyo_kbn = Utility.NullToString(data_row("Tokuteitaisyo_kbn"))
        business.Tenki_kbn = Utility.NullToString(data_row("Tenki_kbn"))
        business.Utagai_flag = Utility.NullToBool(data_row("Utagai_flag"))
        business.Kyuusei_flag = Utility.NullToBool(data_row("Kyuusei_flag"))
        business.Base_id = Utility.NullToZero(data_row("Base_id"))
        business.Create_date = Utility.NullToDate(data_row("Create_date"))
        business.Create_user_id = Utility.NullToZero(data_row("Create_user_id"))
        business.Update_date = Utility.NullToDate(data_row("Update_date"))
        business.Update_user_id = Utility.NullToZero(data_row("Update_user_id"))
        business.Data_state = Utility.NullToZero(data_row("Data_state"))
        business.User_flg = Utility.NullToBool(data_row("User_flg"))
        business.Modifier_code = Utility.NullToString(data_row("Modifier_code"))

        Return business

    End Function

#End Region

#Region "全件取得メソッド"

    ''' <summary>
    ''' すべてのレコードを取得します。
    ''' </summary>
    ''' <returns></returns>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Patient_disease_userflg_view)

        ' Delegates to GetByWhere with a filter on data_state, so the result holds every row that
        ' is not deleted. Calling GetByWhere with an empty string instead would include deleted
        ' rows too.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

#End Region

#Region "WHERE分による条件取得メソッド"

    ''' <summary>
    ''' パラメータに一致するレコードを取得します。
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <returns></returns>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_disease_userflg_view)

        Dim data_table As DataTable
        Dim business_list As List(Of Patient_disease_userflg_view)
        Dim business As Patient_disease_userflg_view
        Dim sql As StringBuilder

        ' SQL作成
        sql = New StringBuilder()
        sql.Append("SELECT * FROM patient_disease_userflg_view")
        ' An empty whereSQL means no WHERE clause at all, which returns every row of the view,
        ' deleted ones included. Nothing is not accepted, because reading Length on it throws
        ' NullReferenceException. The text is appended verbatim, so it must be a complete SQL
        ' condition without the WHERE keyword. Any literals in it must already be formatted, for
        ' example with Utility.ToSqlValue.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' SQL実行
        data_table = DataHandler.GetDataTable(sql.ToString())

        ' データ設定
        business_list = New List(Of Patient_disease_userflg_view)
        ' No ORDER BY is issued, so the list follows whatever row order the database returns and
        ' callers should not rely on an order. An empty result yields an empty list, never
        ' Nothing.
        For Each data_row As DataRow In data_table.Rows

            ' A fresh object is created for each row, so list entries never share state.
            business = New Patient_disease_userflg_view()
            business.Patient_disease_id = Utility.NullToZero(data_row("Patient_disease_id"))
            business.Patient_id = Utility.NullToZero(data_row("Patient_id"))
            business.Start_date = Utility.NullToDate(data_row("Start_date"))
            business.End_date = Utility.NullToDate(data_row("End_date"))
            business.Syu_flag = Utility.NullToBool(data_row("Syu_flag"))
            business.Disease_code = Utility.NullToString(data_row("Disease_code"))
            business.Patient_disease_name = Utility.NullToString(data_row("Patient_disease_name"))
            business.Tokuteitaisyo_kbn = Utility.NullToString(data_row("Tokuteitaisyo_kbn"))
            business.Tenki_kbn = Utility.NullToString(data_row("Tenki_kbn"))
            business.Utagai_flag = Utility.NullToBool(data_row("Utagai_flag"))
            business.Kyuusei_flag = Utility.NullToBool(data_row("Kyuusei_flag"))
            business.Base_id = Utility.NullToZero(data_row("Base_id"))
            business.Create_date = Utility.NullToDate(data_row("Create_date"))
            business.Create_user_id = Utility.NullToZero(data_row("Create_user_id"))
            business.Update_date = Utility.NullToDate(data_row("Update_date"))
            business.Update_user_id = Utility.NullToZero(data_row("Update_user_id"))
            business.Data_state = Utility.NullToZero(data_row("Data_state"))
            business.User_flg = Utility.NullToBool(data_row("User_flg"))
            business.Modifier_code = Utility.NullToString(data_row("Modifier_code"))

            business_list.Add(business)

        Next

        Return business_list

    End Function

#End Region

#End Region

#Region "DataTableオブジェクト"

#Region "全件取得メソッド"

    ''' <summary>
    ''' すべてのレコードを取得します。
    ''' </summary>
    ''' <returns></returns>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
Public Shared Function GetTable() As Patient_disease_userflg_viewTable

        ' Uses the same filter as GetAll, so deleted rows are excluded, but returns the typed
        ' table instead of a list of objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

#End Region

#Region "WHERE分による条件取得メソッド"

    ''' <summary>
    ''' パラメータに一致するレコードを取得します。
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <returns></returns>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_disease_userflg_viewTable

        Dim data_table As DataTable
        Dim business_table As Patient_disease_userflg_viewTable
        Dim business As Patient_disease_userflg_viewRow
        Dim sql As StringBuilder

        ' SQL作成
        sql = New StringBuilder()
        sql.Append("SELECT * FROM patient_disease_userflg_view")
        ' The whereSQL rules are the same as in GetByWhere: an empty string means no filter,
        ' Nothing throws, and the text follows WHERE verbatim.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' SQL実行
        data_table = DataHandler.GetDataTable(sql.ToString())

        ' データ設定
        business_table = New Patient_disease_userflg_viewTable()
        For Each data_row As DataRow In data_table.Rows

            ' Each row is created from business_table itself, filled in completely, and only then
            ' added to it below.
            business = business_table.NewPatient_disease_userflg_viewRow()
            business.Patient_disease_id = Utility.NullToZero(data_row("Patient_disease_id"))
            business.Patient_id = Utility.NullToZero(data_row("Patient_id"))
            business.Start_date = Utility.NullToDate(data_row("Start_date"))
            business.End_date = Utility.NullToDate(data_row("End_date"))
            business.Syu_flag = Utility.NullToBool(data_row("Syu_flag"))
            business.Disease_code = Utility.NullToString(data_row("Disease_code"))
            business.Patient_disease_name = Utility.NullToString(data_row("Patient_disease_name"))
            business.Tokuteitaisyo_kbn = Utility.NullToString(data_row("Tokuteitaisyo_kbn"))
            business.Tenki_kbn = Utility.NullToString(data_row("Tenki_kbn"))
            business.Utagai_flag = Utility.NullToBool(data_row("Utagai_flag"))
            business.Kyuusei_flag = Utility.NullToBool(data_row("Kyuusei_flag"))
            business.Base_id = Utility.NullToZero(data_row("Base_id"))
            business.Create_date = Utility.NullToDate(data_row("Create_date"))
            business.Create_user_id = Utility.NullToZero(data_row("Create_user_id"))
            business.Update_date = Utility.NullToDate(data_row("Update_date"))
            business.Update_user_id = Utility.NullToZero(data_row("Update_user_id"))
            business.Data_state = Utility.NullToZero(data_row("Data_state"))
            business.User_flg = Utility.NullToBool(data_row("User_flg"))
            business.Modifier_code = Utility.NullToString(data_row("Modifier_code"))

            business_table.AddPatient_disease_userflg_viewRow(business)

        Next

        Return business_table

    End Function

#End Region

#End Region

#Region "件数"

    ''' <summary>
    ''' すべてのレコードの件数を返します。
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function CountAll() As Integer

        ' Counts the same set of rows that GetAll returns, without loading them.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' WHERE分に一致するレコードの件数を返します。
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <returns></returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As StringBuilder

        ' SQL作成
        sql = New StringBuilder()
        ' The trailing space here and the leading space of " WHERE " make a doubled space, which
        ' SQL ignores. COUNT(*) always yields exactly one value, 0 when nothing matches, so the
        ' CInt conversion of the scalar always has a number to convert.
        sql.Append("SELECT COUNT(*) FROM patient_disease_userflg_view ")
        ' The whereSQL rules are the same as in GetByWhere. With an empty string the count
        ' includes deleted rows.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' SQL実行
        Return CInt(DataHandler.GetScalar(sql.ToString()))

    End Function

#End Region

#Region "GetPatientDiseaseUserFlg"
    ''' <summary>
    ''' 条件に一致するレコードを返します。
    ''' </summary>
    ''' <param name="intpatientId"></param>
    ''' <param name="strDate"></param>
    ''' <returns></returns>
    Public Shared Function GetPatientDiseaseUserFlg(ByVal intpatientId As Integer, ByVal strDate As String) As List(Of Patient_disease_userflg_view)

        Dim sql As StringBuilder
        Dim data_table As DataTable
        Dim business_list As List(Of Patient_disease_userflg_view)
        Dim business As Patient_disease_userflg_view

        sql = New StringBuilder()

        ' Unlike the other methods, this reads the tables patient_disease and disease directly and
        ' produces the same columns the mapping below expects. pd.* supplies the patient disease
        ' fields, and d.user_flg comes from the joined disease row. modifier_code is a correlated
        ' subquery that collects the trimmed disease codes of this record's modifier rows into an
        ' array and joins them with an empty separator, so two codes run together in one string
        ' with nothing between them.
        sql.AppendLine("SELECT pd.*, d.user_flg, (SELECT ARRAY_TO_STRING((SELECT ARRAY_AGG(TRIM(pdm.disease_code)) FROM patient_disease_modifier pdm ")
        sql.AppendLine("  WHERE pdm.patient_disease_id = pd.patient_disease_id ")
        ' Deleted modifier rows are left out of the joined string. When no modifier row remains,
        ' ARRAY_AGG yields NULL and so does ARRAY_TO_STRING, so the Modifier_code mapping receives
        ' a database null.
        sql.AppendLine(String.Format(" AND pdm.data_state <> {0} ),'')) AS modifier_code ", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.AppendLine(" FROM patient_disease pd ")
        ' The LEFT JOIN keeps a patient disease even when no disease row covers its start date,
        ' and user_flg is then NULL. A disease row matches only when its validity range, inclusive
        ' at both ends, contains pd.start_date. If several disease rows with the same code
        ' matched, the patient disease would appear once per match.
        sql.AppendLine(" LEFT JOIN disease d on d.disease_code = pd.disease_code AND d.start_date <= pd.start_date AND d.end_date >= pd.start_date ")
        sql.AppendLine(" WHERE ")
        sql.AppendLine(String.Format("pd.patient_id = {0}", Utility.ToSqlValue(intpatientId)))
        ' With the next two lines, this keeps only records in force on strDate: started on or
        ' before that day, and either ending on or after it or having no end date. A record that
        ' starts or ends exactly on strDate is included.
        sql.AppendLine(String.Format(" AND pd.start_date <= {0}", Utility.ToSqlValue(strDate)))
        ' The parentheses group the OR so that it does not absorb the patient and data_state
        ' conditions around it.
        sql.AppendLine(String.Format(" AND ( pd.end_date >= {0}", Utility.ToSqlValue(strDate)))
        sql.AppendLine(" OR pd.end_date IS NULL )")
        ' Deleted patient disease rows are excluded.
        sql.AppendLine(String.Format(" AND pd.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        data_table = DataHandler.GetDataTable(sql.ToString())

        ' データ設定
        business_list = New List(Of Patient_disease_userflg_view)
        ' The column mapping is identical to GetByPrimaryKey. An empty result gives an empty list,
        ' never Nothing.
        For Each data_row As DataRow In data_table.Rows

            business = New Patient_disease_userflg_view()
            business.Patient_disease_id = Utility.NullToZero(data_row("Patient_disease_id"))
            business.Patient_id = Utility.NullToZero(data_row("Patient_id"))
            business.Start_date = Utility.NullToDate(data_row("Start_date"))
            business.End_date = Utility.NullToDate(data_row("End_date"))
            business.Syu_flag = Utility.NullToBool(data_row("Syu_flag"))
            business.Disease_code = Utility.NullToString(data_row("Disease_code"))
            business.Patient_disease_name = Utility.NullToString(data_row("Patient_disease_name"))
            business.Tokuteitaisyo_kbn = Utility.NullToString(data_row("Tokuteitaisyo_kbn"))
            business.Tenki_kbn = Utility.NullToString(data_row("Tenki_kbn"))
            business.Utagai_flag = Utility.NullToBool(data_row("Utagai_flag"))
            business.Kyuusei_flag = Utility.NullToBool(data_row("Kyuusei_flag"))
            business.Base_id = Utility.NullToZero(data_row("Base_id"))
            business.Create_date = Utility.NullToDate(data_row("Create_date"))
            business.Create_user_id = Utility.NullToZero(data_row("Create_user_id"))
            business.Update_date = Utility.NullToDate(data_row("Update_date"))
            business.Update_user_id = Utility.NullToZero(data_row("Update_user_id"))
            business.Data_state = Utility.NullToZero(data_row("Data_state"))
            business.User_flg = Utility.NullToBool(data_row("User_flg"))
            ' Receives the joined modifier codes built by the subquery in the SELECT.
            business.Modifier_code = Utility.NullToString(data_row("Modifier_code"))

            business_list.Add(business)

        Next

        Return business_list

    End Function
#End Region

End Class

End Namespace
