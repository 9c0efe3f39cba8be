Option Explicit On

Imports System
Imports System.Data
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Read-only access to sougo_sayou_check_view, with select and count methods only. Each method
''' builds SQL text and runs it through DataHandler, and each result row is reduced to five string
''' columns.
''' </summary>
Public NotInheritable Class Sougo_sayou_check_viewManager
#Region "Select"

    ''' <summary>
    ''' 戻り値のＤＴＯのリストを取得します。
    ''' </summary>
    ''' <returns>Sougo_sayou_check_viewの配列</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Sougo_sayou_check_view)
        ' The filter names data_state, a column the DTO mapping never reads; the view must still
        ' expose it, or this query and CountAll fail at the database.
        Return Sougo_sayou_check_viewManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 戻り値のＤＴＯのリストを取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>Sougo_sayou_check_view</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Sougo_sayou_check_view)

        ' SQLの生成
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM sougo_sayou_check_view")
        ' An empty whereSQL returns every row of the view, and a Nothing argument fails at
        ' .Length. The condition text is appended unchanged, so it can carry trailing clauses.
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim ret As New List(Of Sougo_sayou_check_view)

        ' All five columns are read by name through Utility.NullToString; if a column is missing
        ' from the view, reading that row raises an error.
        For Each dr As DataRow In dt.Rows
            Dim obj As New Sougo_sayou_check_view
            ' プロパティへの設定
            obj.Yrl_toroku_code_oya = Utility.NullToString(dr("Yrl_toroku_code_oya"))
            obj.Yrl_shohin_oya = Utility.NullToString(dr("Yrl_shohin_oya"))
            obj.Yrl_toroku_code_ko = Utility.NullToString(dr("Yrl_toroku_code_ko"))
            obj.Yrl_shohin_ko = Utility.NullToString(dr("Yrl_shohin_ko"))
            obj.Ri_prm_code = Utility.NullToString(dr("Ri_prm_code"))

            ret.Add(obj)
        Next

        Return ret
    End Function

#End Region

#Region "Table"

    ''' <summary>
    ''' 戻り値のＤＴＯのテーブルを取得します。
    ''' </summary>
    ''' <returns>Sougo_sayou_check_viewTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Sougo_sayou_check_viewTable
        ' Same Deleted-state condition as GetAll, but the result is the typed
        ' Sougo_sayou_check_viewTable.
        Return Sougo_sayou_check_viewManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 戻り値のＤＴＯのテーブルを取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>Sougo_sayou_check_viewTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Sougo_sayou_check_viewTable

        ' SQLの生成
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM sougo_sayou_check_view")
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim ret As New Sougo_sayou_check_viewTable
        For Each dr As DataRow In dt.Rows
            ' Rows come from the target table's NewSougo_sayou_check_viewRow and appear in the
            ' result only once AddSougo_sayou_check_viewRow attaches them.
            Dim obj As Sougo_sayou_check_viewRow = ret.NewSougo_sayou_check_viewRow
            ' プロパティへの設定
            obj.Yrl_toroku_code_oya = Utility.NullToString(dr("Yrl_toroku_code_oya"))
            obj.Yrl_shohin_oya = Utility.NullToString(dr("Yrl_shohin_oya"))
            obj.Yrl_toroku_code_ko = Utility.NullToString(dr("Yrl_toroku_code_ko"))
            obj.Yrl_shohin_ko = Utility.NullToString(dr("Yrl_shohin_ko"))
            obj.Ri_prm_code = Utility.NullToString(dr("Ri_prm_code"))

            ret.AddSougo_sayou_check_viewRow(obj)
        Next

        Return ret
    End Function

#End Region

#Region "CountAll"
    ''' <summary>
    ''' 全件数を取得します。
    ''' </summary>
    ''' <returns>全件数(Int32)</returns>
    Public Shared Function CountAll() As Int32
        ' Counts only rows whose data_state is not Deleted.
        Return Sougo_sayou_check_viewManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

#End Region


#Region "CountByWhere"
    ''' <summary>
    ''' 条件に該当する件数を取得します。
    ''' </summary>
    ''' <param name="whereSQL">抽出条件(WHERE句に続く条件式)</param>
    ''' <returns>件数(Int32)</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

        ' SQLの生成
        Dim sb As New StringBuilder
        ' The database does the counting with COUNT(*), and the single value from GetScalar is
        ' returned as Int32, so no rows are transferred. An empty whereSQL counts the whole view.
        sb.Append("SELECT COUNT(*) FROM sougo_sayou_check_view ")
        If (whereSQL.Length > 0) Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' SQLの実行
        Return DataHandler.GetScalar(sb.ToString)
    End Function
#End Region

End Class
End Namespace
