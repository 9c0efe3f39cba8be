Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Wraps a read-only view: there are only select and count methods, each column is read as a
''' string, and empty or NULL values pass through Utility.NullToString.
''' </summary>
Public NotInheritable Class KinkiReceLink_viewManager

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetAll() As List(Of KinkiReceLink_view)

        ' The filter names data_state even though that column is never mapped onto
        ' KinkiReceLink_view, so the view must expose it for this query to run.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of KinkiReceLink_view)

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM KinkiReceLink_view")
        ' An empty whereSQL returns every row of the view with no data_state filter; whereSQL must
        ' not be Nothing, since .Length is read on it.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizList As List(Of KinkiReceLink_view) = New List(Of KinkiReceLink_view)
        Dim biz As KinkiReceLink_view
        ' An empty result yields an empty list; the six column names read here must exist in the
        ' view or the indexer throws.
        For Each dr As DataRow In dt.Rows
            biz = New KinkiReceLink_view()
            biz.Drug_code = Utility.NullToString(dr("Drug_code"))
            biz.Drug_name = Utility.NullToString(dr("Drug_name"))
            biz.Kwd_prm_code = Utility.NullToString(dr("Kwd_prm_code"))
            biz.Wrd_name = Utility.NullToString(dr("Wrd_name"))
            biz.Wrd_rece_code = Utility.NullToString(dr("Wrd_rece_code"))
            biz.Wrd_rece_matching = Utility.NullToString(dr("Wrd_rece_matching"))
            bizList.Add(biz)
        Next

        Return bizList
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetTable() As KinkiReceLink_viewTable

        ' Same rows as GetAll, but loaded into a typed KinkiReceLink_viewTable built through
        ' NewKinkiReceLink_viewRow and AddKinkiReceLink_viewRow.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute (System.ComponentModel.DataObjectMethodType.Select,false)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As KinkiReceLink_viewTable

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        sql.Append("SELECT * FROM KinkiReceLink_view")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim tbl As KinkiReceLink_viewTable = New KinkiReceLink_viewTable()
        Dim row As KinkiReceLink_viewRow
        For Each dr As DataRow In dt.Rows
            ' Each row is created from the target table and then added to it, and the column
            ' mapping must stay in step with GetByWhere.
            row = tbl.NewKinkiReceLink_viewRow
            row.Drug_code = Utility.NullToString(dr("Drug_code"))
            row.Drug_name = Utility.NullToString(dr("Drug_name"))
            row.Kwd_prm_code = Utility.NullToString(dr("Kwd_prm_code"))
            row.Wrd_name = Utility.NullToString(dr("Wrd_name"))
            row.Wrd_rece_code = Utility.NullToString(dr("Wrd_rece_code"))
            row.Wrd_rece_matching = Utility.NullToString(dr("Wrd_rece_matching"))
            tbl.AddKinkiReceLink_viewRow(row)
        Next

        Return tbl
    End Function

    Public Shared Function CountAll() As Int32
        ' Counts only rows whose data_state is not Deleted, which again relies on the view
        ' exposing that column.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

        ' Build SQL
        Dim sql As StringBuilder = New StringBuilder()
        ' COUNT(*) is computed by the database and returned as a single scalar, so no rows are
        ' loaded into memory.
        sql.Append("SELECT COUNT(*) FROM KinkiReceLink_view ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Execute SQL and return results
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

End Class
End Namespace
