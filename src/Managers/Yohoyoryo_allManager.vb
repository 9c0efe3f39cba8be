Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Yohoyoryo_allテーブルのデータにアクセスするクラス
    ''' </summary>
    Public NotInheritable Class Yohoyoryo_allManager

#Region " コンストラクタ "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " 取得メソッド "

        ''' <summary>
        ''' 全件取得(List&lt;Yohoyoryo_allEntity &gt;で返却)
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.Yohoyoryo_all)
            ' Builds the filter that hides soft-deleted rows. The Deleted member of DataState is
            ' rendered through Utility.ToSqlValue and compared with data_state, so rows in any
            ' other state are returned. Rows whose data_state is NULL are also excluded, because a
            ' SQL "<>" comparison with NULL is never true. GetTable and CountAll build this same
            ' string, so the three "all" methods agree on which rows count as present. If the
            ' soft-delete rule changes, all three must be changed together.
            Dim whereSql As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            ' Delegates to GetByWhere so that the row-to-object mapping exists only once for the
            ' list form. The result is the list GetByWhere creates, so it is empty rather than
            ' Nothing when no row passes the filter.
            Return GetByWhere(whereSql)
        End Function

        ''' <summary>
        ''' 指定したwhere条件に該当するデータを取得(List&lt;Yohoyoryo_allEntity &gt;で返却)
        ''' </summary>
        ''' <param name="whereSQL">select文のwhere句</param>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Yohoyoryo_all)

            ' The query text is assembled by concatenation, and the caller's whereSQL is placed
            ' after WHERE exactly as given. It must therefore be a complete condition written with
            ' the table's column names, without the WHERE keyword itself. For example,
            ' "yoho_sikkan_code = 'A1'" produces "SELECT * FROM yohoyoryo_all WHERE
            ' yoho_sikkan_code = 'A1'".
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM yohoyoryo_all")
            ' An empty string skips the WHERE clause and returns every row in the table, including
            ' rows marked Deleted, unlike GetAll. Passing Nothing raises NullReferenceException
            ' here, because .Length is read without a prior check.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' DataHandler.GetDataTable runs the statement and returns the rows. Because SELECT *
            ' is used, the mapping below reads columns by name, so the column order in the table
            ' does not matter. Every name read below must exist in the result, or the DataRow
            ' indexer throws ArgumentException.
            Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString())

            ' The list is created before the loop, so a query with no matching rows yields an
            ' empty list.
            Dim alist As New List(Of Business.Yohoyoryo_all)
            ' Rows are converted in the order the DataTable holds them. No ORDER BY is appended,
            ' so the order is whatever the database returns and may differ between calls.
            For Each dr As DataRow In dt.Rows()

                ' Each row gets its own new instance. Reads return Business.Yohoyoryo_all, while
                ' Insert and Update accept Models.Yohoyoryo_all, so a loaded object is not passed
                ' back to those methods as is.
                Dim biz As New Business.Yohoyoryo_all()
                ' Every yoho_ column is read as text through Utility.NullToString, so a database
                ' NULL is replaced by whatever that helper returns. A DBNull is never converted to
                ' String directly, which would throw InvalidCastException. GetTableByWhere repeats
                ' this exact list, and Insert and Update name the same columns. A column added to
                ' the table must be added in all four places.
                biz.Yoho_YJcode = Utility.NullToString(dr("Yoho_YJcode"))
                biz.Yoho_sikkan_code = Utility.NullToString(dr("Yoho_sikkan_code"))
                biz.Yoho_ryoho_kubun = Utility.NullToString(dr("Yoho_ryoho_kubun"))
                biz.Yoho_ryoho_code = Utility.NullToString(dr("Yoho_ryoho_code"))
                biz.Yoho_nenrei_taiju_menseki_kubun = Utility.NullToString(dr("Yoho_nenrei_taiju_menseki_kubun"))
                biz.Yoho_nenrei_kubun_code = Utility.NullToString(dr("Yoho_nenrei_kubun_code"))
                biz.Yoho_taiju_keisu = Utility.NullToString(dr("Yoho_taiju_keisu"))
                biz.Yoho_taihyomenseki_keisu = Utility.NullToString(dr("Yoho_taihyomenseki_keisu"))
                biz.Yoho_taihyomenseki_tani = Utility.NullToString(dr("Yoho_taihyomenseki_tani"))
                biz.Yoho_toyoryo_kubun = Utility.NullToString(dr("Yoho_toyoryo_kubun"))
                biz.Yoho_toyokaisu_kubun_kagen = Utility.NullToString(dr("Yoho_toyokaisu_kubun_kagen"))
                biz.Yoho_toyokaisu_kubun_jogen = Utility.NullToString(dr("Yoho_toyokaisu_kubun_jogen"))
                biz.Yoho_toyokeiro1 = Utility.NullToString(dr("Yoho_toyokeiro1"))
                biz.Yoho_toyokeiro2 = Utility.NullToString(dr("Yoho_toyokeiro2"))
                biz.Yoho_toyokeiro3 = Utility.NullToString(dr("Yoho_toyokeiro3"))
                biz.Yoho_toyokeiro4 = Utility.NullToString(dr("Yoho_toyokeiro4"))
                biz.Yoho_toyokeiro5 = Utility.NullToString(dr("Yoho_toyokeiro5"))
                biz.Yoho_toyokeiro6 = Utility.NullToString(dr("Yoho_toyokeiro6"))
                biz.Yoho_toyokeiro7 = Utility.NullToString(dr("Yoho_toyokeiro7"))
                biz.Yoho_toyotani = Utility.NullToString(dr("Yoho_toyotani"))
                biz.Yoho_toyosaishoyoryo = Utility.NullToString(dr("Yoho_toyosaishoyoryo"))
                biz.Yoho_toyotujoyoryo_saisho = Utility.NullToString(dr("Yoho_toyotujoyoryo_saisho"))
                biz.Yoho_toyotujoyoryo_saidai = Utility.NullToString(dr("Yoho_toyotujoyoryo_saidai"))
                biz.Yoho_toyosaidaiyoryo = Utility.NullToString(dr("Yoho_toyosaidaiyoryo"))
                biz.Yoho_toyoshokiryo_saisho = Utility.NullToString(dr("Yoho_toyoshokiryo_saisho"))
                biz.Yoho_toyoshokiryo_saidai = Utility.NullToString(dr("Yoho_toyoshokiryo_saidai"))
                biz.Yoho_toyoijiryo_saisho = Utility.NullToString(dr("Yoho_toyoijiryo_saisho"))
                biz.Yoho_toyoijiryo_saidai = Utility.NullToString(dr("Yoho_toyoijiryo_saidai"))
                biz.Yoho_toyotani_sz = Utility.NullToString(dr("Yoho_toyotani_sz"))
                biz.Yoho_toyosaishoyoryo_sz = Utility.NullToString(dr("Yoho_toyosaishoyoryo_sz"))
                biz.Yoho_toyotujoyoryo_saisho_sz = Utility.NullToString(dr("Yoho_toyotujoyoryo_saisho_sz"))
                biz.Yoho_toyotujoyoryo_saidai_sz = Utility.NullToString(dr("Yoho_toyotujoyoryo_saidai_sz"))
                biz.Yoho_toyosaidaiyoryo_sz = Utility.NullToString(dr("Yoho_toyosaidaiyoryo_sz"))
                biz.Yoho_toyoshokiryo_saisho_sz = Utility.NullToString(dr("Yoho_toyoshokiryo_saisho_sz"))
                biz.Yoho_toyoshokiryo_saidai_sz = Utility.NullToString(dr("Yoho_toyoshokiryo_saidai_sz"))
                biz.Yoho_toyoijiryo_saisho_sz = Utility.NullToString(dr("Yoho_toyoijiryo_saisho_sz"))
                biz.Yoho_toyoijiryo_saidai_sz = Utility.NullToString(dr("Yoho_toyoijiryo_saidai_sz"))
                biz.Yoho_mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen_kubun"))
                biz.Yoho_mujokentoyoryo_jogen = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen"))
                biz.Yoho_mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen_sz"))
                biz.Yoho_mujokentoyoryo__tani_kubun = Utility.NullToString(dr("Yoho_mujokentoyoryo__tani_kubun"))
                biz.Yoho_tujo_toyakunisu_jogen = Utility.NullToString(dr("Yoho_tujo_toyakunisu_jogen"))
                biz.Yoho_tujo_toyakunisu_kagen = Utility.NullToString(dr("Yoho_tujo_toyakunisu_kagen"))
                biz.Yoho_toyakunisu_jogen = Utility.NullToString(dr("Yoho_toyakunisu_jogen"))
                biz.Yoho_kyuyaku_nissu_kagen = Utility.NullToString(dr("Yoho_kyuyaku_nissu_kagen"))
                biz.Yoho_toyaku_kur_saisho = Utility.NullToString(dr("Yoho_toyaku_kur_saisho"))
                biz.Yoho_toyaku_kur_saidai = Utility.NullToString(dr("Yoho_toyaku_kur_saidai"))
                biz.Yoho_toyosokudo_kubun = Utility.NullToString(dr("Yoho_toyosokudo_kubun"))
                biz.Yoho_toyosokudo_jikan_keisu = Utility.NullToString(dr("Yoho_toyosokudo_jikan_keisu"))
                biz.Yoho_toyosokudo_jikan_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_jikan_keisu_tani"))
                biz.Yoho_toyosokudo_taiju_keisu = Utility.NullToString(dr("Yoho_toyosokudo_taiju_keisu"))
                biz.Yoho_toyosokudo_taiju_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_taiju_keisu_tani"))
                biz.Yoho_toyosokudo_taihyomenseki_keisu = Utility.NullToString(dr("Yoho_toyosokudo_taihyomenseki_keisu"))
                biz.Yoho_toyosokudo_taihyomenseki_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_taihyomenseki_keisu_tani"))
                biz.Yoho_tazai_heiyo_kubun = Utility.NullToString(dr("Yoho_tazai_heiyo_kubun"))
                biz.Yoho_tazai_heiyo_code1 = Utility.NullToString(dr("Yoho_tazai_heiyo_code1"))
                biz.Yoho_tazai_heiyo_code2 = Utility.NullToString(dr("Yoho_tazai_heiyo_code2"))
                biz.Yoho_tazai_heiyo_code3 = Utility.NullToString(dr("Yoho_tazai_heiyo_code3"))
                biz.Yoho_tekigizogen_kubun = Utility.NullToString(dr("Yoho_tekigizogen_kubun"))
                biz.Yoho_setumei = Utility.NullToString(dr("Yoho_setumei"))
                biz.Yoho_bikou = Utility.NullToString(dr("Yoho_bikou"))
                biz.Yoho_kaitonichi_flag = Utility.NullToString(dr("Yoho_kaitonichi_flag"))
                biz.Yoho_yobi_flag = Utility.NullToString(dr("Yoho_yobi_flag"))
                ' base_id and the two user ids go through Utility.NullToZero, and the two
                ' timestamps go through Utility.NullToDate, so the object never holds DBNull.
                ' After loading, a NULL in the database cannot be told apart from the value those
                ' helpers substitute for it.
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' data_state is read as a number and converted to the DataState enum with CType.
                ' CType does no range check on enums, so an integer with no matching member still
                ' converts and is kept as that raw value. This is the field the "data_state <>
                ' Deleted" filter in GetAll is based on.
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                ' The object is added only after every column has been read. If any lookup above
                ' throws, the exception leaves the method and no partial list is returned.
                alist.Add(biz)
            Next
            ' The list belongs to the caller and is not cached here, so each call queries the
            ' database again.
            Return alist
        End Function

        ''' <summary>
        ''' 全てのデータを取得(DataTableで返却)
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Yohoyoryo_allTable
            ' Uses the same soft-delete filter as GetAll and CountAll, but routes it to
            ' GetTableByWhere so the caller receives a typed Yohoyoryo_allTable instead of a list.
            ' The DataObjectMethod attributes from System.ComponentModel let design-time data
            ' source tools find these Select methods.
            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return GetTableByWhere(whereSQL)
        End Function

        ''' <summary>
        ''' 指定したwhere条件に該当するデータを取得(DataTableで返却)
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Yohoyoryo_allTable

            ' Builds the same statement as GetByWhere. The WHERE handling, including the
            ' empty-string and Nothing cases, behaves identically.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM yohoyoryo_all")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The raw DataTable is used only as a source. Its values are copied field by field
            ' into the typed table below, so the returned rows do not depend on dt.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' A new typed table is created on every call. With no matching rows it comes back
            ' empty but not Nothing.
            Dim biztbl As Yohoyoryo_allTable = New Yohoyoryo_allTable()
            For Each dr As DataRow In dt.Rows

                ' NewYohoyoryo_allRow creates a row with the table's schema but does not attach
                ' it. The row becomes part of biztbl only through AddYohoyoryo_allRow at the end
                ' of the loop body, so every field is set before that call.
                Dim bizrow As Yohoyoryo_allRow = biztbl.NewYohoyoryo_allRow()
                ' The column-by-column mapping and NULL handling match GetByWhere exactly. Keep
                ' both lists identical in order and content, so the list form and the table form
                ' expose the same data.
                bizrow.Yoho_YJcode = Utility.NullToString(dr("Yoho_YJcode"))
                bizrow.Yoho_sikkan_code = Utility.NullToString(dr("Yoho_sikkan_code"))
                bizrow.Yoho_ryoho_kubun = Utility.NullToString(dr("Yoho_ryoho_kubun"))
                bizrow.Yoho_ryoho_code = Utility.NullToString(dr("Yoho_ryoho_code"))
                bizrow.Yoho_nenrei_taiju_menseki_kubun = Utility.NullToString(dr("Yoho_nenrei_taiju_menseki_kubun"))
                bizrow.Yoho_nenrei_kubun_code = Utility.NullToString(dr("Yoho_nenrei_kubun_code"))
                bizrow.Yoho_taiju_keisu = Utility.NullToString(dr("Yoho_taiju_keisu"))
                bizrow.Yoho_taihyomenseki_keisu = Utility.NullToString(dr("Yoho_taihyomenseki_keisu"))
                bizrow.Yoho_taihyomenseki_tani = Utility.NullToString(dr("Yoho_taihyomenseki_tani"))
                bizrow.Yoho_toyoryo_kubun = Utility.NullToString(dr("Yoho_toyoryo_kubun"))
                bizrow.Yoho_toyokaisu_kubun_kagen = Utility.NullToString(dr("Yoho_toyokaisu_kubun_kagen"))
                bizrow.Yoho_toyokaisu_kubun_jogen = Utility.NullToString(dr("Yoho_toyokaisu_kubun_jogen"))
                bizrow.Yoho_toyokeiro1 = Utility.NullToString(dr("Yoho_toyokeiro1"))
                bizrow.Yoho_toyokeiro2 = Utility.NullToString(dr("Yoho_toyokeiro2"))
                bizrow.Yoho_toyokeiro3 = Utility.NullToString(dr("Yoho_toyokeiro3"))
                bizrow.Yoho_toyokeiro4 = Utility.NullToString(dr("Yoho_toyokeiro4"))
                bizrow.Yoho_toyokeiro5 = Utility.NullToString(dr("Yoho_toyokeiro5"))
                bizrow.Yoho_toyokeiro6 = Utility.NullToString(dr("Yoho_toyokeiro6"))
                bizrow.Yoho_toyokeiro7 = Utility.NullToString(dr("Yoho_toyokeiro7"))
                bizrow.Yoho_toyotani = Utility.NullToString(dr("Yoho_toyotani"))
                bizrow.Yoho_toyosaishoyoryo = Utility.NullToString(dr("Yoho_toyosaishoyoryo"))
                bizrow.Yoho_toyotujoyoryo_saisho = Utility.NullToString(dr("Yoho_toyotujoyoryo_saisho"))
                bizrow.Yoho_toyotujoyoryo_saidai = Utility.NullToString(dr("Yoho_toyotujoyoryo_saidai"))
                bizrow.Yoho_toyosaidaiyoryo = Utility.NullToString(dr("Yoho_toyosaidaiyoryo"))
                bizrow.Yoho_toyoshokiryo_saisho = Utility.NullToString(dr("Yoho_toyoshokiryo_saisho"))
                bizrow.Yoho_toyoshokiryo_saidai = Utility.NullToString(dr("Yoho_toyoshokiryo_saidai"))
                bizrow.Yoho_toyoijiryo_saisho = Utility.NullToString(dr("Yoho_toyoijiryo_saisho"))
                bizrow.Yoho_toyoijiryo_saidai = Utility.NullToString(dr("Yoho_toyoijiryo_saidai"))
                bizrow.Yoho_toyotani_sz = Utility.NullToString(dr("Yoho_toyotani_sz"))
                bizrow.Yoho_toyosaishoyoryo_sz = Utility.NullToString(dr("Yoho_toyosaishoyoryo_sz"))
                bizrow.Yoho_toyotujoyoryo_saisho_sz = Utility.NullToString(dr("Yoho_toyotujoyoryo_saisho_sz"))
                bizrow.Yoho_toyotujoyoryo_saidai_sz = Utility.NullToString(dr("Yoho_toyotujoyoryo_saidai_sz"))
                bizrow.Yoho_toyosaidaiyoryo_sz = Utility.NullToString(dr("Yoho_toyosaidaiyoryo_sz"))
                bizrow.Yoho_toyoshokiryo_saisho_sz = Utility.NullToString(dr("Yoho_toyoshokiryo_saisho_sz"))
                bizrow.Yoho_toyoshokiryo_saidai_sz = Utility.NullToString(dr("Yoho_toyoshokiryo_saidai_sz"))
                bizrow.Yoho_toyoijiryo_saisho_sz = Utility.NullToString(dr("Yoho_toyoijiryo_saisho_sz"))
                bizrow.Yoho_toyoijiryo_saidai_sz = Utility.NullToString(dr("Yoho_toyoijiryo_saidai_sz"))
                bizrow.Yoho_mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen_kubun"))
                bizrow.Yoho_mujokentoyoryo_jogen = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen"))
                bizrow.Yoho_mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Yoho_mujokentoyoryo_jogen_sz"))
                bizrow.Yoho_mujokentoyoryo__tani_kubun = Utility.NullToString(dr("Yoho_mujokentoyoryo__tani_kubun"))
                bizrow.Yoho_tujo_toyakunisu_jogen = Utility.NullToString(dr("Yoho_tujo_toyakunisu_jogen"))
                bizrow.Yoho_tujo_toyakunisu_kagen = Utility.NullToString(dr("Yoho_tujo_toyakunisu_kagen"))
                bizrow.Yoho_toyakunisu_jogen = Utility.NullToString(dr("Yoho_toyakunisu_jogen"))
                bizrow.Yoho_kyuyaku_nissu_kagen = Utility.NullToString(dr("Yoho_kyuyaku_nissu_kagen"))
                bizrow.Yoho_toyaku_kur_saisho = Utility.NullToString(dr("Yoho_toyaku_kur_saisho"))
                bizrow.Yoho_toyaku_kur_saidai = Utility.NullToString(dr("Yoho_toyaku_kur_saidai"))
                bizrow.Yoho_toyosokudo_kubun = Utility.NullToString(dr("Yoho_toyosokudo_kubun"))
                bizrow.Yoho_toyosokudo_jikan_keisu = Utility.NullToString(dr("Yoho_toyosokudo_jikan_keisu"))
                bizrow.Yoho_toyosokudo_jikan_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_jikan_keisu_tani"))
                bizrow.Yoho_toyosokudo_taiju_keisu = Utility.NullToString(dr("Yoho_toyosokudo_taiju_keisu"))
                bizrow.Yoho_toyosokudo_taiju_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_taiju_keisu_tani"))
                bizrow.Yoho_toyosokudo_taihyomenseki_keisu = Utility.NullToString(dr("Yoho_toyosokudo_taihyomenseki_keisu"))
                bizrow.Yoho_toyosokudo_taihyomenseki_keisu_tani = Utility.NullToString(dr("Yoho_toyosokudo_taihyomenseki_keisu_tani"))
                bizrow.Yoho_tazai_heiyo_kubun = Utility.NullToString(dr("Yoho_tazai_heiyo_kubun"))
                bizrow.Yoho_tazai_heiyo_code1 = Utility.NullToString(dr("Yoho_tazai_heiyo_code1"))
                bizrow.Yoho_tazai_heiyo_code2 = Utility.NullToString(dr("Yoho_tazai_heiyo_code2"))
                bizrow.Yoho_tazai_heiyo_code3 = Utility.NullToString(dr("Yoho_tazai_heiyo_code3"))
                bizrow.Yoho_tekigizogen_kubun = Utility.NullToString(dr("Yoho_tekigizogen_kubun"))
                bizrow.Yoho_setumei = Utility.NullToString(dr("Yoho_setumei"))
                bizrow.Yoho_bikou = Utility.NullToString(dr("Yoho_bikou"))
                bizrow.Yoho_kaitonichi_flag = Utility.NullToString(dr("Yoho_kaitonichi_flag"))
                bizrow.Yoho_yobi_flag = Utility.NullToString(dr("Yoho_yobi_flag"))
                bizrow.Base_id = Utility.NullToZero(dr("Base_id"))
                bizrow.Create_date = Utility.NullToDate(dr("Create_date"))
                bizrow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                bizrow.Update_date = Utility.NullToDate(dr("Update_date"))
                bizrow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' Same CType conversion to DataState as in GetByWhere. A number with no matching
                ' enum member is stored unchanged.
                bizrow.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                ' Rows are added in query order, so the typed table keeps the order the database
                ' returned.
                biztbl.AddYohoyoryo_allRow(bizrow)
            Next

            ' The table belongs to the caller. It is not tracked or cached here, and later changes
            ' to it do not reach the database through this class.
            Return biztbl
        End Function


#End Region

#Region " 更新メソッド "

        ''' <summary>
        ''' データを追加する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Yohoyoryo_all)

            ' Validation runs before any SQL is built, and IsValid decides whether to continue. On
            ' failure, the text of BrokenRulesList becomes the message of
            ' InvalidBusinessObjectException, so the caller gets the rule failures and no
            ' statement reaches the database.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' The statement lists 69 columns and then 69 values, and the two lists are matched
            ' purely by position. A column added to or removed from one list must be added or
            ' removed at the same position in the other. Otherwise values shift into the wrong
            ' columns, or the database rejects the mismatched count.
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO yohoyoryo_all (")
            sql.Append("yoho_YJcode")
            sql.Append(",yoho_sikkan_code")
            sql.Append(",yoho_ryoho_kubun")
            sql.Append(",yoho_ryoho_code")
            sql.Append(",yoho_nenrei_taiju_menseki_kubun")
            sql.Append(",yoho_nenrei_kubun_code")
            sql.Append(",yoho_taiju_keisu")
            sql.Append(",yoho_taihyomenseki_keisu")
            sql.Append(",yoho_taihyomenseki_tani")
            sql.Append(",yoho_toyoryo_kubun")
            sql.Append(",yoho_toyokaisu_kubun_kagen")
            sql.Append(",yoho_toyokaisu_kubun_jogen")
            sql.Append(",yoho_toyokeiro1")
            sql.Append(",yoho_toyokeiro2")
            sql.Append(",yoho_toyokeiro3")
            sql.Append(",yoho_toyokeiro4")
            sql.Append(",yoho_toyokeiro5")
            sql.Append(",yoho_toyokeiro6")
            sql.Append(",yoho_toyokeiro7")
            sql.Append(",yoho_toyotani")
            sql.Append(",yoho_toyosaishoyoryo")
            sql.Append(",yoho_toyotujoyoryo_saisho")
            sql.Append(",yoho_toyotujoyoryo_saidai")
            sql.Append(",yoho_toyosaidaiyoryo")
            sql.Append(",yoho_toyoshokiryo_saisho")
            sql.Append(",yoho_toyoshokiryo_saidai")
            sql.Append(",yoho_toyoijiryo_saisho")
            sql.Append(",yoho_toyoijiryo_saidai")
            sql.Append(",yoho_toyotani_sz")
            sql.Append(",yoho_toyosaishoyoryo_sz")
            sql.Append(",yoho_toyotujoyoryo_saisho_sz")
            sql.Append(",yoho_toyotujoyoryo_saidai_sz")
            sql.Append(",yoho_toyosaidaiyoryo_sz")
            sql.Append(",yoho_toyoshokiryo_saisho_sz")
            sql.Append(",yoho_toyoshokiryo_saidai_sz")
            sql.Append(",yoho_toyoijiryo_saisho_sz")
            sql.Append(",yoho_toyoijiryo_saidai_sz")
            sql.Append(",yoho_mujokentoyoryo_jogen_kubun")
            sql.Append(",yoho_mujokentoyoryo_jogen")
            sql.Append(",yoho_mujokentoyoryo_jogen_sz")
            sql.Append(",yoho_mujokentoyoryo__tani_kubun")
            sql.Append(",yoho_tujo_toyakunisu_jogen")
            sql.Append(",yoho_tujo_toyakunisu_kagen")
            sql.Append(",yoho_toyakunisu_jogen")
            sql.Append(",yoho_kyuyaku_nissu_kagen")
            sql.Append(",yoho_toyaku_kur_saisho")
            sql.Append(",yoho_toyaku_kur_saidai")
            sql.Append(",yoho_toyosokudo_kubun")
            sql.Append(",yoho_toyosokudo_jikan_keisu")
            sql.Append(",yoho_toyosokudo_jikan_keisu_tani")
            sql.Append(",yoho_toyosokudo_taiju_keisu")
            sql.Append(",yoho_toyosokudo_taiju_keisu_tani")
            sql.Append(",yoho_toyosokudo_taihyomenseki_keisu")
            sql.Append(",yoho_toyosokudo_taihyomenseki_keisu_tani")
            sql.Append(",yoho_tazai_heiyo_kubun")
            sql.Append(",yoho_tazai_heiyo_code1")
            sql.Append(",yoho_tazai_heiyo_code2")
            sql.Append(",yoho_tazai_heiyo_code3")
            sql.Append(",yoho_tekigizogen_kubun")
            sql.Append(",yoho_setumei")
            sql.Append(",yoho_bikou")
            sql.Append(",yoho_kaitonichi_flag")
            sql.Append(",yoho_yobi_flag")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            ' The values are rendered by Utility.ToSqlValue, which is called here with strings,
            ' numbers, dates and the DataState enum alike. The first value has no leading comma,
            ' and every later one is prefixed with ", " to mirror the column list above.
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Yoho_YJcode))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_sikkan_code))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_ryoho_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_ryoho_code))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_nenrei_taiju_menseki_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_nenrei_kubun_code))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_taiju_keisu))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_taihyomenseki_keisu))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_taihyomenseki_tani))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoryo_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokaisu_kubun_kagen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokaisu_kubun_jogen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro1))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro2))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro3))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro4))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro5))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro6))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyokeiro7))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotani))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosaishoyoryo))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saisho))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saidai))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosaidaiyoryo))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saisho))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saidai))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoijiryo_saisho))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoijiryo_saidai))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotani_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosaishoyoryo_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saisho_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saidai_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosaidaiyoryo_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saisho_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saidai_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoijiryo_saisho_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyoijiryo_saidai_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen_sz))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_mujokentoyoryo__tani_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tujo_toyakunisu_jogen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tujo_toyakunisu_kagen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyakunisu_jogen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_kyuyaku_nissu_kagen))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyaku_kur_saisho))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyaku_kur_saidai))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_jikan_keisu))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_jikan_keisu_tani))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_taiju_keisu))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_taiju_keisu_tani))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_taihyomenseki_keisu))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_toyosokudo_taihyomenseki_keisu_tani))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tazai_heiyo_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code1))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code2))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code3))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_tekigizogen_kubun))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_setumei))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_bikou))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_kaitonichi_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Yoho_yobi_flag))
            ' base_id, the creation and update stamps and data_state are written exactly as they
            ' are set on biz. Insert does not fill them in. If the row should later appear in
            ' GetAll, GetTable and CountAll, biz must carry a data_state other than Deleted.
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' DataHandler.Insert executes the finished statement. No generated key or row count is
            ' read back, and nothing is returned to the caller.
            Common.DataHandler.Insert(sql.ToString)
        End Sub

        ''' <summary>
        ''' データを更新する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Yohoyoryo_all)
            ' Same validation gate as Insert: an invalid object throws
            ' InvalidBusinessObjectException, and no SQL is sent.
            If biz.IsValid = False Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' "SET " is appended without a line break, and each assignment after it uses
            ' AppendLine, so the statement spans several lines. The leading comma on every clause
            ' after the first keeps the SET list well formed.
            Dim sql As New StringBuilder
            sql.Append("UPDATE yohoyoryo_all SET ")
            ' yoho_YJcode is both assigned here and used in the WHERE clause with the same value,
            ' so this assignment never changes it. Update cannot move a row to a different
            ' yoho_YJcode. A biz whose code matches no row updates nothing.
            sql.AppendLine(String.Format("yoho_YJcode = {0}", Utility.ToSqlValue(biz.Yoho_YJcode)))
            sql.AppendLine(String.Format(", yoho_sikkan_code = {0}", Utility.ToSqlValue(biz.Yoho_sikkan_code)))
            sql.AppendLine(String.Format(", yoho_ryoho_kubun = {0}", Utility.ToSqlValue(biz.Yoho_ryoho_kubun)))
            sql.AppendLine(String.Format(", yoho_ryoho_code = {0}", Utility.ToSqlValue(biz.Yoho_ryoho_code)))
            sql.AppendLine(String.Format(", yoho_nenrei_taiju_menseki_kubun = {0}", Utility.ToSqlValue(biz.Yoho_nenrei_taiju_menseki_kubun)))
            sql.AppendLine(String.Format(", yoho_nenrei_kubun_code = {0}", Utility.ToSqlValue(biz.Yoho_nenrei_kubun_code)))
            sql.AppendLine(String.Format(", yoho_taiju_keisu = {0}", Utility.ToSqlValue(biz.Yoho_taiju_keisu)))
            sql.AppendLine(String.Format(", yoho_taihyomenseki_keisu = {0}", Utility.ToSqlValue(biz.Yoho_taihyomenseki_keisu)))
            sql.AppendLine(String.Format(", yoho_taihyomenseki_tani = {0}", Utility.ToSqlValue(biz.Yoho_taihyomenseki_tani)))
            sql.AppendLine(String.Format(", yoho_toyoryo_kubun = {0}", Utility.ToSqlValue(biz.Yoho_toyoryo_kubun)))
            sql.AppendLine(String.Format(", yoho_toyokaisu_kubun_kagen = {0}", Utility.ToSqlValue(biz.Yoho_toyokaisu_kubun_kagen)))
            sql.AppendLine(String.Format(", yoho_toyokaisu_kubun_jogen = {0}", Utility.ToSqlValue(biz.Yoho_toyokaisu_kubun_jogen)))
            sql.AppendLine(String.Format(", yoho_toyokeiro1 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro1)))
            sql.AppendLine(String.Format(", yoho_toyokeiro2 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro2)))
            sql.AppendLine(String.Format(", yoho_toyokeiro3 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro3)))
            sql.AppendLine(String.Format(", yoho_toyokeiro4 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro4)))
            sql.AppendLine(String.Format(", yoho_toyokeiro5 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro5)))
            sql.AppendLine(String.Format(", yoho_toyokeiro6 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro6)))
            sql.AppendLine(String.Format(", yoho_toyokeiro7 = {0}", Utility.ToSqlValue(biz.Yoho_toyokeiro7)))
            sql.AppendLine(String.Format(", yoho_toyotani = {0}", Utility.ToSqlValue(biz.Yoho_toyotani)))
            sql.AppendLine(String.Format(", yoho_toyosaishoyoryo = {0}", Utility.ToSqlValue(biz.Yoho_toyosaishoyoryo)))
            sql.AppendLine(String.Format(", yoho_toyotujoyoryo_saisho = {0}", Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saisho)))
            sql.AppendLine(String.Format(", yoho_toyotujoyoryo_saidai = {0}", Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saidai)))
            sql.AppendLine(String.Format(", yoho_toyosaidaiyoryo = {0}", Utility.ToSqlValue(biz.Yoho_toyosaidaiyoryo)))
            sql.AppendLine(String.Format(", yoho_toyoshokiryo_saisho = {0}", Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saisho)))
            sql.AppendLine(String.Format(", yoho_toyoshokiryo_saidai = {0}", Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saidai)))
            sql.AppendLine(String.Format(", yoho_toyoijiryo_saisho = {0}", Utility.ToSqlValue(biz.Yoho_toyoijiryo_saisho)))
            sql.AppendLine(String.Format(", yoho_toyoijiryo_saidai = {0}", Utility.ToSqlValue(biz.Yoho_toyoijiryo_saidai)))
            sql.AppendLine(String.Format(", yoho_toyotani_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyotani_sz)))
            sql.AppendLine(String.Format(", yoho_toyosaishoyoryo_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyosaishoyoryo_sz)))
            sql.AppendLine(String.Format(", yoho_toyotujoyoryo_saisho_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saisho_sz)))
            sql.AppendLine(String.Format(", yoho_toyotujoyoryo_saidai_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyotujoyoryo_saidai_sz)))
            sql.AppendLine(String.Format(", yoho_toyosaidaiyoryo_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyosaidaiyoryo_sz)))
            sql.AppendLine(String.Format(", yoho_toyoshokiryo_saisho_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saisho_sz)))
            sql.AppendLine(String.Format(", yoho_toyoshokiryo_saidai_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyoshokiryo_saidai_sz)))
            sql.AppendLine(String.Format(", yoho_toyoijiryo_saisho_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyoijiryo_saisho_sz)))
            sql.AppendLine(String.Format(", yoho_toyoijiryo_saidai_sz = {0}", Utility.ToSqlValue(biz.Yoho_toyoijiryo_saidai_sz)))
            sql.AppendLine(String.Format(", yoho_mujokentoyoryo_jogen_kubun = {0}", Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen_kubun)))
            sql.AppendLine(String.Format(", yoho_mujokentoyoryo_jogen = {0}", Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen)))
            sql.AppendLine(String.Format(", yoho_mujokentoyoryo_jogen_sz = {0}", Utility.ToSqlValue(biz.Yoho_mujokentoyoryo_jogen_sz)))
            sql.AppendLine(String.Format(", yoho_mujokentoyoryo__tani_kubun = {0}", Utility.ToSqlValue(biz.Yoho_mujokentoyoryo__tani_kubun)))
            sql.AppendLine(String.Format(", yoho_tujo_toyakunisu_jogen = {0}", Utility.ToSqlValue(biz.Yoho_tujo_toyakunisu_jogen)))
            sql.AppendLine(String.Format(", yoho_tujo_toyakunisu_kagen = {0}", Utility.ToSqlValue(biz.Yoho_tujo_toyakunisu_kagen)))
            sql.AppendLine(String.Format(", yoho_toyakunisu_jogen = {0}", Utility.ToSqlValue(biz.Yoho_toyakunisu_jogen)))
            sql.AppendLine(String.Format(", yoho_kyuyaku_nissu_kagen = {0}", Utility.ToSqlValue(biz.Yoho_kyuyaku_nissu_kagen)))
            sql.AppendLine(String.Format(", yoho_toyaku_kur_saisho = {0}", Utility.ToSqlValue(biz.Yoho_toyaku_kur_saisho)))
            sql.AppendLine(String.Format(", yoho_toyaku_kur_saidai = {0}", Utility.ToSqlValue(biz.Yoho_toyaku_kur_saidai)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_kubun = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_kubun)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_jikan_keisu = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_jikan_keisu)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_jikan_keisu_tani = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_jikan_keisu_tani)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_taiju_keisu = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_taiju_keisu)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_taiju_keisu_tani = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_taiju_keisu_tani)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_taihyomenseki_keisu = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_taihyomenseki_keisu)))
            sql.AppendLine(String.Format(", yoho_toyosokudo_taihyomenseki_keisu_tani = {0}", Utility.ToSqlValue(biz.Yoho_toyosokudo_taihyomenseki_keisu_tani)))
            sql.AppendLine(String.Format(", yoho_tazai_heiyo_kubun = {0}", Utility.ToSqlValue(biz.Yoho_tazai_heiyo_kubun)))
            sql.AppendLine(String.Format(", yoho_tazai_heiyo_code1 = {0}", Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code1)))
            sql.AppendLine(String.Format(", yoho_tazai_heiyo_code2 = {0}", Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code2)))
            sql.AppendLine(String.Format(", yoho_tazai_heiyo_code3 = {0}", Utility.ToSqlValue(biz.Yoho_tazai_heiyo_code3)))
            sql.AppendLine(String.Format(", yoho_tekigizogen_kubun = {0}", Utility.ToSqlValue(biz.Yoho_tekigizogen_kubun)))
            sql.AppendLine(String.Format(", yoho_setumei = {0}", Utility.ToSqlValue(biz.Yoho_setumei)))
            sql.AppendLine(String.Format(", yoho_bikou = {0}", Utility.ToSqlValue(biz.Yoho_bikou)))
            sql.AppendLine(String.Format(", yoho_kaitonichi_flag = {0}", Utility.ToSqlValue(biz.Yoho_kaitonichi_flag)))
            sql.AppendLine(String.Format(", yoho_yobi_flag = {0}", Utility.ToSqlValue(biz.Yoho_yobi_flag)))
            ' The creation fields are written back from biz as well, so they are replaced with
            ' whatever biz carries. Update does not stamp update_date or update_user_id itself;
            ' the values on biz are stored as given.
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' data_state is written from biz. Setting Data_state to Deleted and calling Update
            ' keeps the row in the table but removes it from the results of GetAll, GetTable and
            ' CountAll.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Rows are matched on yoho_YJcode alone. If several rows share that code, all of them
            ' receive the same values. If none match, nothing changes, and no error is raised
            ' here.
            sql.AppendLine(String.Format(" WHERE yoho_YJcode = {0}", Utility.ToSqlValue(biz.Yoho_YJcode)))

            ' DataHandler.Update executes the statement. This method returns no row count, so a
            ' caller cannot tell from here whether any row matched.
            Common.DataHandler.Update(sql.ToString)
        End Sub

        ''' <summary>
        ''' データを削除する
        ''' </summary>
        ''' <remarks>このメソッドは物理削除を行うため、テーブル設計で、data_stateを用意した場合、使用しない事</remarks>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()

            ' No WHERE clause is appended, so every row in the table is removed regardless of
            ' data_state, active rows included. The method takes no parameter to narrow it.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM yohoyoryo_all")

            ' After this call, every read method, including GetByWhere with an empty filter,
            ' returns an empty result and CountAll returns 0.
            Common.DataHandler.Delete(sql.ToString)
        End Sub

        ''' <summary>
        ''' 指定したwhere条件に該当するデータを削除する
        ''' </summary>
        ''' <remarks>このメソッドは物理削除を行うため、テーブル設計で、data_stateを用意した場合、使用しない事</remarks>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' Unlike GetByWhere and CountByWhere, this method has no empty-string check.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM yohoyoryo_all")
            ' WHERE is appended unconditionally, followed by whereSQL exactly as given, so the
            ' condition must be a complete non-empty expression. For example, "base_id = 3"
            ' produces "DELETE FROM yohoyoryo_all WHERE base_id = 3".
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            ' Matching rows are removed physically rather than marked Deleted. They disappear from
            ' every read method, including the unfiltered forms of GetByWhere and GetTableByWhere.
            Common.DataHandler.Delete(sql.ToString)
        End Sub

#End Region

#Region " 集計メソッド "

        ''' <summary>
        ''' レコードをカウントする
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Same soft-delete filter as GetAll and GetTable, so this count equals the number of
            ' items GetAll would return if no rows change in between.
            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function

        ''' <summary>
        ''' 指定したwhere条件に該当するレコードをカウントする
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' The table name is followed by a space, and " WHERE " adds another, so the statement
            ' contains two spaces there, which SQL ignores. For example, CountByWhere("base_id =
            ' 3") gives "SELECT COUNT(*) FROM yohoyoryo_all  WHERE base_id = 3".
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM yohoyoryo_all ")
            ' Same rule as the read methods: an empty string counts every row, including rows
            ' marked Deleted, and Nothing throws NullReferenceException at .Length.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single row with a number, even when no row matches, so an empty
            ' match gives 0. CInt converts the scalar returned by GetScalar. A count above
            ' Integer.MaxValue would raise OverflowException during that conversion.
            Dim num As Integer = CInt(Common.DataHandler.GetScalar(sql.ToString()))

            ' Only the number is returned; the rows themselves are not loaded, so this is lighter
            ' than calling GetByWhere and reading Count.
            Return num
        End Function

#End Region

    End Class


End Namespace
