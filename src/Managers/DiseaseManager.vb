Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' Shared-only data access for the disease table. Each member builds its SQL text with a
	''' StringBuilder, formats every value through Utility.ToSqlValue and passes the finished string
	''' to DataHandler, so no state is kept between calls. A row is addressed by the pair
	''' disease_code and start_date. Reads turn rows into Disease objects or DiseaseRow entries, and
	''' the Insert and the two full updates check IsValid first. Every write method is marked as the
	''' default of its DataObjectMethod kind and every select is not. The three count methods carry
	''' no attribute.
	''' </summary>
	Public NotInheritable Class DiseaseManager

        ''' <summary>主キーでデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal disease_code As String, ByVal start_date As Date) As Disease

            ' The lookup needs both key parts. A row whose data_state is Deleted is treated as
            ' absent, so a logically deleted record gives Nothing here even though Delete, which
            ' has no state condition, would still remove it by the same key.
            Dim builder As New StringBuilder
            builder.Append("SELECT * FROM disease WHERE ")
            ' The key values are turned into SQL literal text by ToSqlValue and placed straight
            ' into the statement, so the statement text changes with every key.
            builder.Append(String.Format("disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(disease_code)))
            builder.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(start_date)))
            ' The DataState.Deleted enum member goes through ToSqlValue like any data value. The
            ' same condition appears in GetAll, GetTable, CountAll, GetByValidCode and both reader
            ' methods, while the ByWhere methods leave it to their caller.
            builder.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            ' The whole result is loaded into a DataTable before any mapping starts, so the query
            ' has finished by the time the row is read.
            Dim table As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString)

            ' No matching row, or only rows in the Deleted state, returns Nothing rather than an
            ' empty object, so callers must test the result before using it.
            If table.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first returned row is mapped. If several rows that are not Deleted share
            ' this key, the others are ignored, and because there is no ORDER BY, which one comes
            ' first is up to the database.
            Dim row As DataRow = table.Rows(0)
            ' A fresh Disease is filled column by column. The same mapping is repeated in
            ' GetByWhere, GetTableByWhere, GetAllDataReader and GetValidDataReader, so a column
            ' added to or removed from the table must be changed in all five copies and in Insert,
            ' Update and Update_User.
            Dim biz As New Disease

            ' Each column value is passed through the Utility NullTo helper that matches the type
            ' of the receiving property before it is assigned.
            biz.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
            biz.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
            biz.Disease_code = FENDAZA.Common.Utility.NullToString(row("Disease_code"))
            biz.Ikosaki_code = FENDAZA.Common.Utility.NullToString(row("Ikosaki_code"))
            ' The _keta columns are read with NullToZero, not NullToString, so they are numeric on
            ' the model. The same holds for Shika_sname_keta, User_flg and both user id columns
            ' further down.
            biz.Disease_name_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_name_keta"))
            biz.Disease_name = FENDAZA.Common.Utility.NullToString(row("Disease_name"))
            biz.Disease_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_sname_keta"))
            biz.Disease_sname = FENDAZA.Common.Utility.NullToString(row("Disease_sname"))
            biz.Disease_kananame_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_kananame_keta"))
            biz.Disease_kananame = FENDAZA.Common.Utility.NullToString(row("Disease_kananame"))
            biz.Kanri_bango = FENDAZA.Common.Utility.NullToString(row("Kanri_bango"))
            biz.Kibun = FENDAZA.Common.Utility.NullToString(row("Kibun"))
            biz.Koukan_code = FENDAZA.Common.Utility.NullToString(row("Koukan_code"))
            biz.Icd101 = FENDAZA.Common.Utility.NullToString(row("Icd101"))
            biz.Icd102 = FENDAZA.Common.Utility.NullToString(row("Icd102"))
            biz.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
            biz.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
            biz.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
            biz.Shiyokinshi_kbn = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kbn"))
            biz.Hokenseikyugai_kbn = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kbn"))
            biz.Tokuteitaisyo_kbn = FENDAZA.Common.Utility.NullToString(row("Tokuteitaisyo_kbn"))
            ' Syusai_date, Henkou_date and Haishi_date go through NullToString and are held as
            ' text. Start_date, End_date, Create_date and Update_date below use NullToDate
            ' instead, so keep the helper that matches the property when editing these lines.
            biz.Syusai_date = FENDAZA.Common.Utility.NullToString(row("Syusai_date"))
            biz.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
            biz.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
            biz.Disease_name_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_name_henkou"))
            biz.Disease_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_sname_henkou"))
            biz.Disease_kananame_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_kananame_henkou"))
            biz.Kubun_henkou = FENDAZA.Common.Utility.NullToString(row("Kubun_henkou"))
            biz.Koukan_code_henkou = FENDAZA.Common.Utility.NullToString(row("Koukan_code_henkou"))
            biz.Icd101_henkou = FENDAZA.Common.Utility.NullToString(row("Icd101_henkou"))
            biz.Icd102_henkou = FENDAZA.Common.Utility.NullToString(row("Icd102_henkou"))
            biz.Shika_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_sname_henkou"))
            biz.Nanbyou_henkou = FENDAZA.Common.Utility.NullToString(row("Nanbyou_henkou"))
            biz.Shika_tokutei_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_henkou"))
            biz.Shiyokinshi_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kb_henkou"))
            biz.Hokenseikyugai_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kb_henkou"))
            biz.Tokutei_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Tokutei_kb_henkou"))
            biz.Ikosaki_kanribango = FENDAZA.Common.Utility.NullToString(row("Ikosaki_kanribango"))
            biz.Shika_sname = FENDAZA.Common.Utility.NullToString(row("Shika_sname"))
            biz.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
            biz.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
            biz.Shika_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Shika_sname_keta"))
            biz.Nanbyou_kbn = FENDAZA.Common.Utility.NullToString(row("Nanbyou_kbn"))
            biz.Shika_tokutei_kbn = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_kbn"))
            biz.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
            biz.User_flg = FENDAZA.Common.Utility.NullToZero(row("User_flg"))
            ' Start_date is one half of the key used by GetByPrimaryKey, Update and Delete, so the
            ' value read here is the one that must be passed back to address this row again.
            biz.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
            biz.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
            ' Hidden_flag is the only column read through NullToBool. UpdateHiddenFlag writes this
            ' column for every period of a code at once.
            biz.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
            biz.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
            ' Data_state is read as a number and converted with CType into the DataState enum.
            ' CType does not check that the number is a defined member, so an unknown stored value
            ' arrives as an unnamed enum value rather than raising an error.
            biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

            ' The returned object is detached from the database. Changes made to it are saved only
            ' by passing it to Update or Update_User.
            Return biz

        End Function

        ''' <summary>すべてのデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Disease)

            ' The soft-delete condition is built here and passed to GetByWhere, which does the
            ' query and the mapping. With no ORDER BY, the list follows whatever row order the
            ' database returns.
            Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>指定された条件に適合するデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Disease)

            ' The whereSQL text is appended verbatim after WHERE. It must be a complete SQL
            ' condition whose values are already formatted, for example through ToSqlValue.
            ' Deleted rows are included unless the caller adds a data_state condition.
            Dim builder As New StringBuilder

            builder.Append("SELECT * FROM disease")

            ' An empty whereSQL drops the WHERE clause, so every row of the table comes back,
            ' Deleted ones included. Passing Nothing throws a NullReferenceException at .Length
            ' before any SQL runs.
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' The full result is loaded into memory before mapping, so memory use grows with the
            ' number of matching rows.
            Dim table As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString)
            ' The list starts empty, so a query with no match returns an empty list and never
            ' Nothing. GetByPrimaryKey behaves differently and returns Nothing.
            Dim result As New List(Of Disease)

            ' One Disease is created per DataRow, in table order. The column mapping inside the
            ' loop matches GetByPrimaryKey line for line.
            For Each row As DataRow In table.Rows
                Dim biz As New Disease

                biz.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
                biz.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
                biz.Disease_code = FENDAZA.Common.Utility.NullToString(row("Disease_code"))
                biz.Ikosaki_code = FENDAZA.Common.Utility.NullToString(row("Ikosaki_code"))
                biz.Disease_name_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_name_keta"))
                biz.Disease_name = FENDAZA.Common.Utility.NullToString(row("Disease_name"))
                biz.Disease_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_sname_keta"))
                biz.Disease_sname = FENDAZA.Common.Utility.NullToString(row("Disease_sname"))
                biz.Disease_kananame_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_kananame_keta"))
                biz.Disease_kananame = FENDAZA.Common.Utility.NullToString(row("Disease_kananame"))
                biz.Kanri_bango = FENDAZA.Common.Utility.NullToString(row("Kanri_bango"))
                biz.Kibun = FENDAZA.Common.Utility.NullToString(row("Kibun"))
                biz.Koukan_code = FENDAZA.Common.Utility.NullToString(row("Koukan_code"))
                biz.Icd101 = FENDAZA.Common.Utility.NullToString(row("Icd101"))
                biz.Icd102 = FENDAZA.Common.Utility.NullToString(row("Icd102"))
                biz.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
                biz.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
                biz.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
                biz.Shiyokinshi_kbn = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kbn"))
                biz.Hokenseikyugai_kbn = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kbn"))
                biz.Tokuteitaisyo_kbn = FENDAZA.Common.Utility.NullToString(row("Tokuteitaisyo_kbn"))
                biz.Syusai_date = FENDAZA.Common.Utility.NullToString(row("Syusai_date"))
                biz.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
                biz.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
                biz.Disease_name_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_name_henkou"))
                biz.Disease_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_sname_henkou"))
                biz.Disease_kananame_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_kananame_henkou"))
                biz.Kubun_henkou = FENDAZA.Common.Utility.NullToString(row("Kubun_henkou"))
                biz.Koukan_code_henkou = FENDAZA.Common.Utility.NullToString(row("Koukan_code_henkou"))
                biz.Icd101_henkou = FENDAZA.Common.Utility.NullToString(row("Icd101_henkou"))
                biz.Icd102_henkou = FENDAZA.Common.Utility.NullToString(row("Icd102_henkou"))
                biz.Shika_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_sname_henkou"))
                biz.Nanbyou_henkou = FENDAZA.Common.Utility.NullToString(row("Nanbyou_henkou"))
                biz.Shika_tokutei_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_henkou"))
                biz.Shiyokinshi_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kb_henkou"))
                biz.Hokenseikyugai_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kb_henkou"))
                biz.Tokutei_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Tokutei_kb_henkou"))
                biz.Ikosaki_kanribango = FENDAZA.Common.Utility.NullToString(row("Ikosaki_kanribango"))
                biz.Shika_sname = FENDAZA.Common.Utility.NullToString(row("Shika_sname"))
                biz.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
                biz.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
                biz.Shika_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Shika_sname_keta"))
                biz.Nanbyou_kbn = FENDAZA.Common.Utility.NullToString(row("Nanbyou_kbn"))
                biz.Shika_tokutei_kbn = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_kbn"))
                biz.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
                biz.User_flg = FENDAZA.Common.Utility.NullToZero(row("User_flg"))
                biz.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
                biz.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
                biz.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
                ' The same unchecked CType conversion into the DataState enum as in
                ' GetByPrimaryKey.
                biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

                ' Each object is added after all of its properties are set, so the list never
                ' holds a partly filled Disease.
                result.Add(biz)
            Next
            Return result
        End Function

        ''' <summary>すべてのデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As DiseaseTable

            ' Uses the same soft-delete condition as GetAll, but the rows come back in a
            ' DiseaseTable instead of a list of Disease objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>指定された条件に適合するデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As DiseaseTable

            ' The whereSQL rules are the same as in GetByWhere: the text is inserted verbatim, an
            ' empty string means no WHERE clause and Nothing throws at .Length.
            Dim builder As New StringBuilder

            builder.Append("SELECT * FROM disease")

            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' The untyped query result is read here. Its rows are then copied column by column
            ' into the typed result table.
            Dim table As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString)

            ' スキーマテーブル作成
            Dim result As New DiseaseTable

            ' データ検索処理
            For Each row As DataRow In table.Rows
                ' NewDiseaseRow supplies a row with the table's columns that is not yet part of
                ' result. It is appended only by AddDiseaseRow after every column has been
                ' assigned.
                Dim table_row As DiseaseRow = result.NewDiseaseRow()

                ' The same column mapping and NullTo helpers as in GetByPrimaryKey, written to
                ' DiseaseRow properties instead of Disease properties.
                table_row.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
                table_row.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
                table_row.Disease_code = FENDAZA.Common.Utility.NullToString(row("Disease_code"))
                table_row.Ikosaki_code = FENDAZA.Common.Utility.NullToString(row("Ikosaki_code"))
                table_row.Disease_name_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_name_keta"))
                table_row.Disease_name = FENDAZA.Common.Utility.NullToString(row("Disease_name"))
                table_row.Disease_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_sname_keta"))
                table_row.Disease_sname = FENDAZA.Common.Utility.NullToString(row("Disease_sname"))
                table_row.Disease_kananame_keta = FENDAZA.Common.Utility.NullToZero(row("Disease_kananame_keta"))
                table_row.Disease_kananame = FENDAZA.Common.Utility.NullToString(row("Disease_kananame"))
                table_row.Kanri_bango = FENDAZA.Common.Utility.NullToString(row("Kanri_bango"))
                table_row.Kibun = FENDAZA.Common.Utility.NullToString(row("Kibun"))
                table_row.Koukan_code = FENDAZA.Common.Utility.NullToString(row("Koukan_code"))
                table_row.Icd101 = FENDAZA.Common.Utility.NullToString(row("Icd101"))
                table_row.Icd102 = FENDAZA.Common.Utility.NullToString(row("Icd102"))
                table_row.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
                table_row.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
                table_row.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
                table_row.Shiyokinshi_kbn = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kbn"))
                table_row.Hokenseikyugai_kbn = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kbn"))
                table_row.Tokuteitaisyo_kbn = FENDAZA.Common.Utility.NullToString(row("Tokuteitaisyo_kbn"))
                table_row.Syusai_date = FENDAZA.Common.Utility.NullToString(row("Syusai_date"))
                table_row.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
                table_row.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
                table_row.Disease_name_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_name_henkou"))
                table_row.Disease_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_sname_henkou"))
                table_row.Disease_kananame_henkou = FENDAZA.Common.Utility.NullToString(row("Disease_kananame_henkou"))
                table_row.Kubun_henkou = FENDAZA.Common.Utility.NullToString(row("Kubun_henkou"))
                table_row.Koukan_code_henkou = FENDAZA.Common.Utility.NullToString(row("Koukan_code_henkou"))
                table_row.Icd101_henkou = FENDAZA.Common.Utility.NullToString(row("Icd101_henkou"))
                table_row.Icd102_henkou = FENDAZA.Common.Utility.NullToString(row("Icd102_henkou"))
                table_row.Shika_sname_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_sname_henkou"))
                table_row.Nanbyou_henkou = FENDAZA.Common.Utility.NullToString(row("Nanbyou_henkou"))
                table_row.Shika_tokutei_henkou = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_henkou"))
                table_row.Shiyokinshi_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Shiyokinshi_kb_henkou"))
                table_row.Hokenseikyugai_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Hokenseikyugai_kb_henkou"))
                table_row.Tokutei_kb_henkou = FENDAZA.Common.Utility.NullToString(row("Tokutei_kb_henkou"))
                table_row.Ikosaki_kanribango = FENDAZA.Common.Utility.NullToString(row("Ikosaki_kanribango"))
                table_row.Shika_sname = FENDAZA.Common.Utility.NullToString(row("Shika_sname"))
                table_row.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
                table_row.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
                table_row.Shika_sname_keta = FENDAZA.Common.Utility.NullToZero(row("Shika_sname_keta"))
                table_row.Nanbyou_kbn = FENDAZA.Common.Utility.NullToString(row("Nanbyou_kbn"))
                table_row.Shika_tokutei_kbn = FENDAZA.Common.Utility.NullToString(row("Shika_tokutei_kbn"))
                table_row.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
                table_row.User_flg = FENDAZA.Common.Utility.NullToZero(row("User_flg"))
                table_row.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
                table_row.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
                table_row.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
                table_row.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
                table_row.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
                table_row.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
                table_row.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
                ' Data_state is cast to the enum before being stored in the typed row, the same as
                ' in the list-based readers.
                table_row.Data_state = CType(FENDAZA.Common.Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)

                ' データ行追加
                result.AddDiseaseRow(table_row)

            Next

            ' The table is returned even when it has zero rows, so callers get an empty
            ' DiseaseTable rather than Nothing.
            Return result
        End Function

        ''' <summary>データを挿入する</summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Disease)

            ' Validation runs before any SQL is built. An invalid object raises
            ' InvalidBusinessObjectException with the text of BrokenRulesList as its message, and
            ' nothing is sent to the database.
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' The statement lists its columns explicitly, so the table's column order does not
            ' matter. Only the pairing between this list and the VALUES list does.
            Dim builder As New StringBuilder

            ' There are 54 column names, and their order must match the VALUES list below position
            ' by position. A name added here without a value in the same place shifts every later
            ' value into the wrong column.
            builder.Append("INSERT INTO disease (")
            builder.Append("henkou_kbn")
            builder.Append(",master_kind")
            builder.Append(",disease_code")
            builder.Append(",ikosaki_code")
            builder.Append(",disease_name_keta")
            builder.Append(",disease_name")
            builder.Append(",disease_sname_keta")
            builder.Append(",disease_sname")
            builder.Append(",disease_kananame_keta")
            builder.Append(",disease_kananame")
            builder.Append(",kanri_bango")
            builder.Append(",kibun")
            builder.Append(",koukan_code")
            builder.Append(",icd101")
            builder.Append(",icd102")
            builder.Append(",yobi1")
            builder.Append(",yobi2")
            builder.Append(",yobi3")
            builder.Append(",shiyokinshi_kbn")
            builder.Append(",hokenseikyugai_kbn")
            builder.Append(",tokuteitaisyo_kbn")
            builder.Append(",syusai_date")
            builder.Append(",henkou_date")
            builder.Append(",haishi_date")
            builder.Append(",disease_name_henkou")
            builder.Append(",disease_sname_henkou")
            builder.Append(",disease_kananame_henkou")
            builder.Append(",kubun_henkou")
            builder.Append(",koukan_code_henkou")
            builder.Append(",icd101_henkou")
            builder.Append(",icd102_henkou")
            builder.Append(",shika_sname_henkou")
            builder.Append(",nanbyou_henkou")
            builder.Append(",shika_tokutei_henkou")
            builder.Append(",shiyokinshi_kb_henkou")
            builder.Append(",hokenseikyugai_kb_henkou")
            builder.Append(",tokutei_kb_henkou")
            builder.Append(",ikosaki_kanribango")
            builder.Append(",shika_sname")
            builder.Append(",yobi4")
            builder.Append(",yobi5")
            builder.Append(",shika_sname_keta")
            builder.Append(",nanbyou_kbn")
            builder.Append(",shika_tokutei_kbn")
            builder.Append(",yobi6")
            builder.Append(",user_flg")
            builder.Append(",start_date")
            builder.Append(",end_date")
            builder.Append(",hidden_flag")
            builder.Append(",create_date")
            builder.Append(",create_user_id")
            builder.Append(",update_date")
            builder.Append(",update_user_id")
            builder.Append(",data_state")
            builder.Append(")")
            builder.Append(" VALUES (")
            ' The first value has no leading comma and each later one is prefixed with ", ", which
            ' mirrors the commas of the column list above.
            builder.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Master_kind))
            ' The disease_code and, further down, start_date written here become the key that
            ' GetByPrimaryKey, Update and Delete need to find this row later.
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_code))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_code))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_keta))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_keta))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_keta))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kanri_bango))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kibun))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Icd101))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Icd102))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi1))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi2))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi3))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Tokuteitaisyo_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Syusai_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Haishi_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kubun_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Icd101_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Icd102_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kb_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kb_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Tokutei_kb_henkou))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_kanribango))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi4))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi5))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_keta))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_kbn))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi6))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.User_flg))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Start_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.End_date))
            ' Hidden_flag is a Boolean on the model and, like every other value, is rendered
            ' through ToSqlValue.
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hidden_flag))
            ' Creation and update stamps are taken from the model as given. Insert sets none of
            ' them itself, so the caller must fill them.
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
            ' data_state is stored as the caller set it, and Insert does not force a state. A
            ' Disease inserted with DataState.Deleted is hidden from all the filtered reads
            ' straight away.
            builder.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
            builder.Append(")")

            ' The finished INSERT text is handed to DataHandler.Insert, which runs it.
            FENDAZA.Common.DataHandler.Insert(builder.ToString)

        End Sub

        ''' <summary>データを更新する</summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Disease)

            ' The same validation gate as Insert: an invalid object throws before the UPDATE text
            ' is built.
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim builder As New StringBuilder

            ' Each assignment is added with AppendLine, so the statement spans several lines, and
            ' SQL reads those breaks as whitespace. The first assignment has no leading comma and
            ' the rest start with ", ".
            builder.Append("UPDATE disease SET ")
            ' disease_code and start_date are absent from SET and only address the row in the
            ' WHERE clause. A changed key on biz is therefore not saved here, and Update_User is
            ' the member that rewrites those columns.
            builder.AppendLine(String.Format("henkou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_kbn)))
            builder.AppendLine(String.Format(", master_kind = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Master_kind)))
            builder.AppendLine(String.Format(", ikosaki_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_code)))
            builder.AppendLine(String.Format(", disease_name_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_keta)))
            builder.AppendLine(String.Format(", disease_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name)))
            builder.AppendLine(String.Format(", disease_sname_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_keta)))
            builder.AppendLine(String.Format(", disease_sname = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname)))
            builder.AppendLine(String.Format(", disease_kananame_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_keta)))
            builder.AppendLine(String.Format(", disease_kananame = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame)))
            builder.AppendLine(String.Format(", kanri_bango = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kanri_bango)))
            builder.AppendLine(String.Format(", kibun = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kibun)))
            builder.AppendLine(String.Format(", koukan_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code)))
            builder.AppendLine(String.Format(", icd101 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd101)))
            builder.AppendLine(String.Format(", icd102 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd102)))
            builder.AppendLine(String.Format(", yobi1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi1)))
            builder.AppendLine(String.Format(", yobi2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi2)))
            builder.AppendLine(String.Format(", yobi3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi3)))
            builder.AppendLine(String.Format(", shiyokinshi_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kbn)))
            builder.AppendLine(String.Format(", hokenseikyugai_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kbn)))
            builder.AppendLine(String.Format(", tokuteitaisyo_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Tokuteitaisyo_kbn)))
            builder.AppendLine(String.Format(", syusai_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Syusai_date)))
            builder.AppendLine(String.Format(", henkou_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_date)))
            builder.AppendLine(String.Format(", haishi_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Haishi_date)))
            builder.AppendLine(String.Format(", disease_name_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_henkou)))
            builder.AppendLine(String.Format(", disease_sname_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_henkou)))
            builder.AppendLine(String.Format(", disease_kananame_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_henkou)))
            builder.AppendLine(String.Format(", kubun_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kubun_henkou)))
            builder.AppendLine(String.Format(", koukan_code_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code_henkou)))
            builder.AppendLine(String.Format(", icd101_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd101_henkou)))
            builder.AppendLine(String.Format(", icd102_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd102_henkou)))
            builder.AppendLine(String.Format(", shika_sname_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_henkou)))
            builder.AppendLine(String.Format(", nanbyou_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_henkou)))
            builder.AppendLine(String.Format(", shika_tokutei_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_henkou)))
            builder.AppendLine(String.Format(", shiyokinshi_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kb_henkou)))
            builder.AppendLine(String.Format(", hokenseikyugai_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kb_henkou)))
            builder.AppendLine(String.Format(", tokutei_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Tokutei_kb_henkou)))
            builder.AppendLine(String.Format(", ikosaki_kanribango = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_kanribango)))
            builder.AppendLine(String.Format(", shika_sname = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname)))
            builder.AppendLine(String.Format(", yobi4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi4)))
            builder.AppendLine(String.Format(", yobi5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi5)))
            builder.AppendLine(String.Format(", shika_sname_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_keta)))
            builder.AppendLine(String.Format(", nanbyou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_kbn)))
            builder.AppendLine(String.Format(", shika_tokutei_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_kbn)))
            builder.AppendLine(String.Format(", yobi6 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi6)))
            builder.AppendLine(String.Format(", user_flg = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.User_flg)))
            ' end_date is rewritten while start_date is not, so this method can move the end of a
            ' validity period but not its beginning.
            builder.AppendLine(String.Format(", end_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.End_date)))
            builder.AppendLine(String.Format(", hidden_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hidden_flag)))
            ' create_date and create_user_id are overwritten with whatever biz holds. To keep the
            ' original stamps, the caller must carry over the values read earlier.
            builder.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
            builder.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
            builder.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
            ' Because data_state is written from biz, saving a Disease whose state is Deleted
            ' through this method makes the row disappear from every read that filters on
            ' data_state.
            builder.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))

            ' The row is chosen by the key on biz alone, with no data_state condition, so rows
            ' already marked Deleted are updated too. A key that matches no row leaves the table
            ' unchanged.
            builder.Append(String.Format(" WHERE disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_code)))
            builder.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Start_date)))

            ' The finished UPDATE text goes to DataHandler.Update.
            FENDAZA.Common.DataHandler.Update(builder.ToString)

        End Sub

        ''' <summary>データを削除する</summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal disease_code As String, ByVal start_date As Date)

            ' Unlike the filtered reads, which only hide rows through data_state, this statement
            ' physically removes every row with this key, whatever its state.
            Dim builder As New StringBuilder

            builder.Append("DELETE FROM disease WHERE ")
            builder.Append(String.Format("disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(disease_code)))
            builder.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(start_date)))

            ' DataHandler.Delete runs the statement. No validation or state check precedes it.
            FENDAZA.Common.DataHandler.Delete(builder.ToString)

        End Sub

        ' 指定された条件に適合するデータを削除する
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' whereSQL is inserted verbatim after WHERE with no data_state filter. Unlike the
            ' select and count methods there is no empty-string check, so the WHERE keyword is
            ' always written and whereSQL must be a non-empty condition.
            Dim builder As New StringBuilder

            builder.Append("DELETE FROM disease")
            builder.Append(String.Format(" WHERE {0}", whereSQL))

            FENDAZA.Common.DataHandler.Delete(builder.ToString)

        End Sub

        ''' <summary>すべてのデータ数を返す</summary>
        Public Shared Function CountAll() As Integer

            ' Uses the same condition as GetAll, so the count equals the number of items GetAll
            ' would return at that moment.
            Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>指定された条件に適合するデータ数を返す</summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' The matching rows are fetched in full and then counted in memory, so the cost grows
            ' with the number of rows. DiseaseCount does the counting in SQL instead.
            Dim builder As New StringBuilder

            builder.Append("SELECT * FROM disease ")
            ' An empty whereSQL counts the whole table, Deleted rows included. Nothing throws at
            ' .Length.
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim table As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString)

            ' The result is the number of rows actually retrieved by the query above.
            Return table.Rows.Count

        End Function

        ' 指定された条件に適合する最初のデータを取得する
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidCode(code As String, reference_date As DateTime) As Disease

            ' Only the condition is built here. The query and the row mapping are left to
            ' GetByWhere.
            Dim builder As New StringBuilder

            ' The code is matched exactly. Start and end dates below narrow the result to periods
            ' that cover reference_date.
            builder.Append(String.Format("disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(code)))

            ' The period check is inclusive at both ends: a row matches when start_date <=
            ' reference_date and end_date >= reference_date. A reference_date equal to either
            ' boundary still selects the row, so a period ending on the reference day counts as
            ' valid.
            builder.Append(String.Format(" AND start_date <= {0}", FENDAZA.Common.Utility.ToSqlValue(reference_date)))
            builder.Append(String.Format(" AND end_date >= {0}", FENDAZA.Common.Utility.ToSqlValue(reference_date)))
            ' Deleted rows are left out, the same as in GetAll.
            builder.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            ' The whole condition is passed to GetByWhere, which returns every row of the code
            ' that covers the date.
            Dim lst As List(Of Disease) = GetByWhere(builder.ToString)

            ' Several periods of one code may cover the same date. With no ORDER BY, the one
            ' returned is simply the first in the order the database gives.
            If lst.Count > 0 Then
                Return lst(0)
            End If

            ' Nothing means no valid, non-deleted row exists for this code on that date.
            Return Nothing

        End Function

        ''' <summary>データを更新する(コード再採番)</summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update_User(ByVal biz As FENDAZA.Models.Disease, code As String, start_date As Date)

            ' The same validation gate as Insert and Update.
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' Unlike Update, the SET list here includes disease_code and start_date taken from
            ' biz, while the WHERE clause uses the separate code and start_date parameters as the
            ' current key. For example, passing code "X1" with biz.Disease_code "X2" rewrites the
            ' row stored under "X1" so that it carries "X2".
            Dim builder As New StringBuilder

            builder.Append("UPDATE disease SET ")
            ' The new code from biz is written first. It replaces the key value the WHERE clause
            ' searches for.
            builder.AppendLine(String.Format("disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_code)))
            builder.AppendLine(String.Format(", henkou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_kbn)))
            builder.AppendLine(String.Format(", master_kind = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Master_kind)))
            builder.AppendLine(String.Format(", ikosaki_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_code)))
            builder.AppendLine(String.Format(", disease_name_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_keta)))
            builder.AppendLine(String.Format(", disease_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name)))
            builder.AppendLine(String.Format(", disease_sname_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_keta)))
            builder.AppendLine(String.Format(", disease_sname = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname)))
            builder.AppendLine(String.Format(", disease_kananame_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_keta)))
            builder.AppendLine(String.Format(", disease_kananame = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame)))
            builder.AppendLine(String.Format(", kanri_bango = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kanri_bango)))
            builder.AppendLine(String.Format(", kibun = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kibun)))
            builder.AppendLine(String.Format(", koukan_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code)))
            builder.AppendLine(String.Format(", icd101 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd101)))
            builder.AppendLine(String.Format(", icd102 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd102)))
            builder.AppendLine(String.Format(", yobi1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi1)))
            builder.AppendLine(String.Format(", yobi2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi2)))
            builder.AppendLine(String.Format(", yobi3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi3)))
            builder.AppendLine(String.Format(", shiyokinshi_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kbn)))
            builder.AppendLine(String.Format(", hokenseikyugai_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kbn)))
            builder.AppendLine(String.Format(", tokuteitaisyo_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Tokuteitaisyo_kbn)))
            builder.AppendLine(String.Format(", syusai_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Syusai_date)))
            builder.AppendLine(String.Format(", henkou_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_date)))
            builder.AppendLine(String.Format(", haishi_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Haishi_date)))
            builder.AppendLine(String.Format(", disease_name_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_name_henkou)))
            builder.AppendLine(String.Format(", disease_sname_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_sname_henkou)))
            builder.AppendLine(String.Format(", disease_kananame_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Disease_kananame_henkou)))
            builder.AppendLine(String.Format(", kubun_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kubun_henkou)))
            builder.AppendLine(String.Format(", koukan_code_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Koukan_code_henkou)))
            builder.AppendLine(String.Format(", icd101_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd101_henkou)))
            builder.AppendLine(String.Format(", icd102_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Icd102_henkou)))
            builder.AppendLine(String.Format(", shika_sname_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_henkou)))
            builder.AppendLine(String.Format(", nanbyou_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_henkou)))
            builder.AppendLine(String.Format(", shika_tokutei_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_henkou)))
            builder.AppendLine(String.Format(", shiyokinshi_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shiyokinshi_kb_henkou)))
            builder.AppendLine(String.Format(", hokenseikyugai_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hokenseikyugai_kb_henkou)))
            builder.AppendLine(String.Format(", tokutei_kb_henkou = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Tokutei_kb_henkou)))
            builder.AppendLine(String.Format(", ikosaki_kanribango = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Ikosaki_kanribango)))
            builder.AppendLine(String.Format(", shika_sname = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname)))
            builder.AppendLine(String.Format(", yobi4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi4)))
            builder.AppendLine(String.Format(", yobi5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi5)))
            builder.AppendLine(String.Format(", shika_sname_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_sname_keta)))
            builder.AppendLine(String.Format(", nanbyou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Nanbyou_kbn)))
            builder.AppendLine(String.Format(", shika_tokutei_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Shika_tokutei_kbn)))
            builder.AppendLine(String.Format(", yobi6 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi6)))
            builder.AppendLine(String.Format(", user_flg = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.User_flg)))
            ' start_date is taken from biz, the new value. The start_date parameter is used only
            ' to find the old row.
            builder.AppendLine(String.Format(", start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Start_date)))
            builder.AppendLine(String.Format(", end_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.End_date)))
            builder.AppendLine(String.Format(", hidden_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hidden_flag)))
            builder.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
            builder.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
            builder.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
            builder.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))

            ' The old key comes from the parameters, not from biz, so the caller must pass the
            ' values the row currently holds.
            builder.Append(String.Format(" WHERE disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(code)))
            builder.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(start_date)))
            ' *** ユーザデータを検索 ***
            builder.Append(String.Format(" AND user_flg = {0}", FENDAZA.Common.Utility.ToSqlValue(Common.EnumsReceipt.UserFlg.user)))

            ' Because of the user_flg condition, a row under this key whose user_flg is anything
            ' other than UserFlg.user is left unchanged, and the statement then affects no rows.
            ' No data_state condition is added.
            FENDAZA.Common.DataHandler.Update(builder.ToString)

        End Sub

        ''' <summary>
        ''' Counts in the database with count(*), so a single row comes back instead of every
        ''' matching record. whereSQL follows the same rules as CountByWhere: it is inserted
        ''' verbatim, an empty string means the whole table and there is no soft-delete filter.
        ''' </summary>
        Public Shared Function DiseaseCount(ByVal whereSQL As String) As Integer

            Dim builder As New StringBuilder

            builder.Append("SELECT count(*) FROM disease ")
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' The aggregate result comes back as a one-row DataTable.
            Dim table As DataTable = FENDAZA.Common.DataHandler.GetDataTable(builder.ToString)

            ' The value is read by the column name count from the first row, so the aggregate's
            ' result column must carry that name. It passes through NullToZero before being
            ' returned as an Integer.
            Return FENDAZA.Common.Utility.NullToZero(table.Rows(0)("count"))

        End Function

        ''' <summary>すべてのデータを取得する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAllDataReader() As List(Of Disease)

            ' Selects the same rows as GetAll, but reads them through a DbDataReader one row at a
            ' time instead of loading a DataTable first.
            Dim builder As New StringBuilder

            builder.Append("SELECT * FROM disease")
            builder.Append(" WHERE ")
            ' The filter is written inline here rather than going through GetByWhere.
            builder.Append(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            ' GetDataReader can return Nothing. That case is handled just below.
            Dim rd As DbDataReader = Common.DataHandler.GetDataReader(builder.ToString)
            Dim result As New List(Of Disease)

            ' A missing reader gives an empty list, not Nothing, matching what GetByWhere returns
            ' when there is no match.
            If rd Is Nothing Then
                Return result
            End If

            ' When there are no rows, the loop is skipped and the reader is still closed below.
            If rd.HasRows Then
                ' Read must be called before the first row can be accessed. It returns False after
                ' the last row, which ends the loop.
                Do While rd.Read
                    Dim biz As New Disease

                    ' The reader is indexed by column name, and the mapping matches
                    ' GetByPrimaryKey line for line.
                    biz.Henkou_kbn = FENDAZA.Common.Utility.NullToString(rd("Henkou_kbn"))
                    biz.Master_kind = FENDAZA.Common.Utility.NullToString(rd("Master_kind"))
                    biz.Disease_code = FENDAZA.Common.Utility.NullToString(rd("Disease_code"))
                    biz.Ikosaki_code = FENDAZA.Common.Utility.NullToString(rd("Ikosaki_code"))
                    biz.Disease_name_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_name_keta"))
                    biz.Disease_name = FENDAZA.Common.Utility.NullToString(rd("Disease_name"))
                    biz.Disease_sname_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_sname_keta"))
                    biz.Disease_sname = FENDAZA.Common.Utility.NullToString(rd("Disease_sname"))
                    biz.Disease_kananame_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_kananame_keta"))
                    biz.Disease_kananame = FENDAZA.Common.Utility.NullToString(rd("Disease_kananame"))
                    biz.Kanri_bango = FENDAZA.Common.Utility.NullToString(rd("Kanri_bango"))
                    biz.Kibun = FENDAZA.Common.Utility.NullToString(rd("Kibun"))
                    biz.Koukan_code = FENDAZA.Common.Utility.NullToString(rd("Koukan_code"))
                    biz.Icd101 = FENDAZA.Common.Utility.NullToString(rd("Icd101"))
                    biz.Icd102 = FENDAZA.Common.Utility.NullToString(rd("Icd102"))
                    biz.Yobi1 = FENDAZA.Common.Utility.NullToString(rd("Yobi1"))
                    biz.Yobi2 = FENDAZA.Common.Utility.NullToString(rd("Yobi2"))
                    biz.Yobi3 = FENDAZA.Common.Utility.NullToString(rd("Yobi3"))
                    biz.Shiyokinshi_kbn = FENDAZA.Common.Utility.NullToString(rd("Shiyokinshi_kbn"))
                    biz.Hokenseikyugai_kbn = FENDAZA.Common.Utility.NullToString(rd("Hokenseikyugai_kbn"))
                    biz.Tokuteitaisyo_kbn = FENDAZA.Common.Utility.NullToString(rd("Tokuteitaisyo_kbn"))
                    biz.Syusai_date = FENDAZA.Common.Utility.NullToString(rd("Syusai_date"))
                    biz.Henkou_date = FENDAZA.Common.Utility.NullToString(rd("Henkou_date"))
                    biz.Haishi_date = FENDAZA.Common.Utility.NullToString(rd("Haishi_date"))
                    biz.Disease_name_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_name_henkou"))
                    biz.Disease_sname_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_sname_henkou"))
                    biz.Disease_kananame_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_kananame_henkou"))
                    biz.Kubun_henkou = FENDAZA.Common.Utility.NullToString(rd("Kubun_henkou"))
                    biz.Koukan_code_henkou = FENDAZA.Common.Utility.NullToString(rd("Koukan_code_henkou"))
                    biz.Icd101_henkou = FENDAZA.Common.Utility.NullToString(rd("Icd101_henkou"))
                    biz.Icd102_henkou = FENDAZA.Common.Utility.NullToString(rd("Icd102_henkou"))
                    biz.Shika_sname_henkou = FENDAZA.Common.Utility.NullToString(rd("Shika_sname_henkou"))
                    biz.Nanbyou_henkou = FENDAZA.Common.Utility.NullToString(rd("Nanbyou_henkou"))
                    biz.Shika_tokutei_henkou = FENDAZA.Common.Utility.NullToString(rd("Shika_tokutei_henkou"))
                    biz.Shiyokinshi_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Shiyokinshi_kb_henkou"))
                    biz.Hokenseikyugai_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Hokenseikyugai_kb_henkou"))
                    biz.Tokutei_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Tokutei_kb_henkou"))
                    biz.Ikosaki_kanribango = FENDAZA.Common.Utility.NullToString(rd("Ikosaki_kanribango"))
                    biz.Shika_sname = FENDAZA.Common.Utility.NullToString(rd("Shika_sname"))
                    biz.Yobi4 = FENDAZA.Common.Utility.NullToString(rd("Yobi4"))
                    biz.Yobi5 = FENDAZA.Common.Utility.NullToString(rd("Yobi5"))
                    biz.Shika_sname_keta = FENDAZA.Common.Utility.NullToZero(rd("Shika_sname_keta"))
                    biz.Nanbyou_kbn = FENDAZA.Common.Utility.NullToString(rd("Nanbyou_kbn"))
                    biz.Shika_tokutei_kbn = FENDAZA.Common.Utility.NullToString(rd("Shika_tokutei_kbn"))
                    biz.Yobi6 = FENDAZA.Common.Utility.NullToString(rd("Yobi6"))
                    biz.User_flg = FENDAZA.Common.Utility.NullToZero(rd("User_flg"))
                    biz.Start_date = FENDAZA.Common.Utility.NullToDate(rd("Start_date"))
                    biz.End_date = FENDAZA.Common.Utility.NullToDate(rd("End_date"))
                    biz.Hidden_flag = FENDAZA.Common.Utility.NullToBool(rd("Hidden_flag"))
                    biz.Create_date = FENDAZA.Common.Utility.NullToDate(rd("Create_date"))
                    biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(rd("Create_user_id"))
                    biz.Update_date = FENDAZA.Common.Utility.NullToDate(rd("Update_date"))
                    biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(rd("Update_user_id"))
                    ' The same unchecked enum conversion as the other readers.
                    biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(rd("Data_state")), FENDAZA.Common.Enums.DataState)

                    result.Add(biz)
                Loop
            End If

            ' The reader is closed once every row has been copied into result. The Disease objects
            ' do not depend on it afterwards.
            rd.Close()

            If rd IsNot Nothing Then
                rd = Nothing
            End If

            ' The result holds every non-deleted row in the order the reader produced them.
            Return result

        End Function

        ''' <summary>すべてのデータを取得する：マスタ適用期間を考慮する</summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetValidDataReader() As List(Of Disease)

            ' The same query as GetAllDataReader, with a validity-period condition against the
            ' current date added.
            Dim builder As New StringBuilder

            builder.Append("SELECT * FROM disease")
            builder.Append(" WHERE ")
            builder.Append(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            builder.Append(" AND ")
            ' Today is the current local date with its time part at midnight. Both bounds are
            ' inclusive, so a row whose start_date or end_date equals today is returned.
            builder.Append(String.Format(" start_date  <= {0}", FENDAZA.Common.Utility.ToSqlValue(Today)))
            builder.Append(" AND ")
            builder.Append(String.Format(" end_date  >= {0}", FENDAZA.Common.Utility.ToSqlValue(Today)))

            ' From here on the flow matches GetAllDataReader: a Nothing reader gives an empty
            ' list, the rows are mapped one by one and the reader is closed afterwards.
            Dim rd As DbDataReader = Common.DataHandler.GetDataReader(builder.ToString)
            Dim result As New List(Of Disease)

            If rd Is Nothing Then
                Return result
            End If

            If rd.HasRows Then
                Do While rd.Read
                    Dim biz As New Disease

                    ' The same column mapping as the other readers. A change to the table must be
                    ' made here too.
                    biz.Henkou_kbn = FENDAZA.Common.Utility.NullToString(rd("Henkou_kbn"))
                    biz.Master_kind = FENDAZA.Common.Utility.NullToString(rd("Master_kind"))
                    biz.Disease_code = FENDAZA.Common.Utility.NullToString(rd("Disease_code"))
                    biz.Ikosaki_code = FENDAZA.Common.Utility.NullToString(rd("Ikosaki_code"))
                    biz.Disease_name_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_name_keta"))
                    biz.Disease_name = FENDAZA.Common.Utility.NullToString(rd("Disease_name"))
                    biz.Disease_sname_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_sname_keta"))
                    biz.Disease_sname = FENDAZA.Common.Utility.NullToString(rd("Disease_sname"))
                    biz.Disease_kananame_keta = FENDAZA.Common.Utility.NullToZero(rd("Disease_kananame_keta"))
                    biz.Disease_kananame = FENDAZA.Common.Utility.NullToString(rd("Disease_kananame"))
                    biz.Kanri_bango = FENDAZA.Common.Utility.NullToString(rd("Kanri_bango"))
                    biz.Kibun = FENDAZA.Common.Utility.NullToString(rd("Kibun"))
                    biz.Koukan_code = FENDAZA.Common.Utility.NullToString(rd("Koukan_code"))
                    biz.Icd101 = FENDAZA.Common.Utility.NullToString(rd("Icd101"))
                    biz.Icd102 = FENDAZA.Common.Utility.NullToString(rd("Icd102"))
                    biz.Yobi1 = FENDAZA.Common.Utility.NullToString(rd("Yobi1"))
                    biz.Yobi2 = FENDAZA.Common.Utility.NullToString(rd("Yobi2"))
                    biz.Yobi3 = FENDAZA.Common.Utility.NullToString(rd("Yobi3"))
                    biz.Shiyokinshi_kbn = FENDAZA.Common.Utility.NullToString(rd("Shiyokinshi_kbn"))
                    biz.Hokenseikyugai_kbn = FENDAZA.Common.Utility.NullToString(rd("Hokenseikyugai_kbn"))
                    biz.Tokuteitaisyo_kbn = FENDAZA.Common.Utility.NullToString(rd("Tokuteitaisyo_kbn"))
                    biz.Syusai_date = FENDAZA.Common.Utility.NullToString(rd("Syusai_date"))
                    biz.Henkou_date = FENDAZA.Common.Utility.NullToString(rd("Henkou_date"))
                    biz.Haishi_date = FENDAZA.Common.Utility.NullToString(rd("Haishi_date"))
                    biz.Disease_name_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_name_henkou"))
                    biz.Disease_sname_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_sname_henkou"))
                    biz.Disease_kananame_henkou = FENDAZA.Common.Utility.NullToString(rd("Disease_kananame_henkou"))
                    biz.Kubun_henkou = FENDAZA.Common.Utility.NullToString(rd("Kubun_henkou"))
                    biz.Koukan_code_henkou = FENDAZA.Common.Utility.NullToString(rd("Koukan_code_henkou"))
                    biz.Icd101_henkou = FENDAZA.Common.Utility.NullToString(rd("Icd101_henkou"))
                    biz.Icd102_henkou = FENDAZA.Common.Utility.NullToString(rd("Icd102_henkou"))
                    biz.Shika_sname_henkou = FENDAZA.Common.Utility.NullToString(rd("Shika_sname_henkou"))
                    biz.Nanbyou_henkou = FENDAZA.Common.Utility.NullToString(rd("Nanbyou_henkou"))
                    biz.Shika_tokutei_henkou = FENDAZA.Common.Utility.NullToString(rd("Shika_tokutei_henkou"))
                    biz.Shiyokinshi_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Shiyokinshi_kb_henkou"))
                    biz.Hokenseikyugai_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Hokenseikyugai_kb_henkou"))
                    biz.Tokutei_kb_henkou = FENDAZA.Common.Utility.NullToString(rd("Tokutei_kb_henkou"))
                    biz.Ikosaki_kanribango = FENDAZA.Common.Utility.NullToString(rd("Ikosaki_kanribango"))
                    biz.Shika_sname = FENDAZA.Common.Utility.NullToString(rd("Shika_sname"))
                    biz.Yobi4 = FENDAZA.Common.Utility.NullToString(rd("Yobi4"))
                    biz.Yobi5 = FENDAZA.Common.Utility.NullToString(rd("Yobi5"))
                    biz.Shika_sname_keta = FENDAZA.Common.Utility.NullToZero(rd("Shika_sname_keta"))
                    biz.Nanbyou_kbn = FENDAZA.Common.Utility.NullToString(rd("Nanbyou_kbn"))
                    biz.Shika_tokutei_kbn = FENDAZA.Common.Utility.NullToString(rd("Shika_tokutei_kbn"))
                    biz.Yobi6 = FENDAZA.Common.Utility.NullToString(rd("Yobi6"))
                    biz.User_flg = FENDAZA.Common.Utility.NullToZero(rd("User_flg"))
                    biz.Start_date = FENDAZA.Common.Utility.NullToDate(rd("Start_date"))
                    biz.End_date = FENDAZA.Common.Utility.NullToDate(rd("End_date"))
                    biz.Hidden_flag = FENDAZA.Common.Utility.NullToBool(rd("Hidden_flag"))
                    biz.Create_date = FENDAZA.Common.Utility.NullToDate(rd("Create_date"))
                    biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(rd("Create_user_id"))
                    biz.Update_date = FENDAZA.Common.Utility.NullToDate(rd("Update_date"))
                    biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(rd("Update_user_id"))
                    biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(rd("Data_state")), FENDAZA.Common.Enums.DataState)

                    result.Add(biz)
                Loop
            End If

            ' The reader is closed after the loop, once all rows have been copied.
            rd.Close()

            If rd IsNot Nothing Then
                rd = Nothing
            End If

            ' Only rows that are not deleted and are valid today are included.
            Return result

        End Function

        ''' <summary>hidden_flagを更新する</summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, ByVal disease_code As String, ByVal update_date As DateTime, ByVal update_user_id As Integer)

            ' Rewrites only hidden_flag, update_date and update_user_id, leaving every other
            ' column as it is. Unlike Update, no Disease object and no validation are involved.
            Dim builder As New StringBuilder

            builder.Append("UPDATE disease SET ")
            builder.AppendLine(String.Format("hidden_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(hidden_flag)))
            builder.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(update_user_id)))

            ' The WHERE clause has disease_code but no start_date, so every non-deleted period of
            ' that code receives the flag. For example, a code with three periods, one of them
            ' Deleted, has two rows updated.
            builder.Append(String.Format(" WHERE disease_code = {0}", FENDAZA.Common.Utility.ToSqlValue(disease_code)))
            ' Rows already marked Deleted keep their old flag and stamps.
            builder.AppendLine(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            ' The statement goes to DataHandler.Update. A code with no live rows changes nothing.
            FENDAZA.Common.DataHandler.Update(builder.ToString)

        End Sub

    End Class

End Namespace
