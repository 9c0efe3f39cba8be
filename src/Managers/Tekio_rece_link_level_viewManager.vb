' Gives read-only access to the tekio_rece_link_level_view view, turning each row into either a
' Tekio_rece_link_level_view object or a typed table row whose five fields are all strings.
' GetAll, GetTable and CountAll add a data_state filter and pass it to GetByWhere, GetTableByWhere
' and CountByWhere, which place the caller's text verbatim after WHERE. No method here writes to
' the view.
Imports System.Data
Imports System.Data.Common
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
Public NotInheritable Class Tekio_rece_link_level_viewManager

#Region "ユーザー定義メソッド"

    ''' <summary>
    ''' 取得(全件)
    ''' </summary>
    ''' <returns>Tekio_rece_link_level_viewコレクション</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Tekio_rece_link_level_view)
        ' The filter names data_state although that column is not copied onto the object, so the
        ' view has to expose it for this query to run.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

#End Region

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Tekio_rece_link_level_view)

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tekio_rece_link_level_view")
        ' An empty whereSQL reads every row without the data_state filter; Nothing throws on
        ' .Length, and any ORDER BY has to be part of the passed text.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの設定
        Dim bizList As New List(Of Tekio_rece_link_level_view)
        For Each row As DataRow In table.Rows
            Dim biz As New Tekio_rece_link_level_view
            ' Columns are looked up by name, so a renamed view column fails here with an exception
            ' from the row indexer rather than in the query; every value goes through
            ' NullToString.
            biz.Drug_code = NullToString(row("Drug_code"))
            biz.Wrd_rece_code_shu = NullToString(row("Wrd_rece_code_shu"))
            biz.Wrd_rece_code_jyu = NullToString(row("Wrd_rece_code_jyu"))
            biz.Wrd_rece_matching_shu = NullToString(row("Wrd_rece_matching_shu"))
            biz.Wrd_rece_matching_jyu = NullToString(row("Wrd_rece_matching_jyu"))

            bizList.Add(biz)
        Next
        Return bizList

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Tekio_rece_link_level_viewTable
        ' No ORDER BY is added, so rows come back in whatever order the database returns them.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Tekio_rece_link_level_viewTable

        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tekio_rece_link_level_view")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの設定
        Dim dt As New Tekio_rece_link_level_viewTable
        For Each row As DataRow In table.Rows
            ' Must map the same five columns as GetByWhere; the new row joins dt only when
            ' AddTekio_rece_link_level_viewRow runs.
            Dim dr As Tekio_rece_link_level_viewRow = dt.NewTekio_rece_link_level_viewRow
            dr.Drug_code = NullToString(row("Drug_code"))
            dr.Wrd_rece_code_shu = NullToString(row("Wrd_rece_code_shu"))
            dr.Wrd_rece_code_jyu = NullToString(row("Wrd_rece_code_jyu"))
            dr.Wrd_rece_matching_shu = NullToString(row("Wrd_rece_matching_shu"))
            dr.Wrd_rece_matching_jyu = NullToString(row("Wrd_rece_matching_jyu"))

            dt.AddTekio_rece_link_level_viewRow(dr)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Uses the same filter as GetAll and GetTable, so the count matches the rows they return.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' An empty whereSQL counts every row in the view, with no data_state condition.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM tekio_rece_link_level_view ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

End Class
End Namespace
