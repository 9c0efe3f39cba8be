Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Supports objects of type Sex_kinki_view.
    ''' </summary>
    Public NotInheritable Class Sex_kinki_viewManager

        ''' <summary>
        ''' All members are Shared; the constructor holds no state.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Select multiple Sex_kinki_views.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Sex_kinki_view)
            ' The filter reads a data_state column of sex_kinki_view even though GetByWhere never
            ' maps that column, so the view must expose it for this query to run.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function
        ''' <summary>
        ''' Select multiple Sex_kinki_views.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Sex_kinki_view)

            ' whereSQL is appended verbatim after WHERE. An empty string returns every row of the
            ' view, and a Nothing argument fails at .Length.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM sex_kinki_view")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizCol As New List(Of Sex_kinki_view)
            For Each row As DataRow In dt.Rows
                Dim biz As New Sex_kinki_view()

                ' Only these four columns are copied, each through NullToString; any other columns
                ' the view returns are read but dropped. This manager only reads the view and has
                ' no insert, update or delete.
                biz.Drug_code = Utility.NullToString(row("Drug_code"))
                biz.Drug_name = Utility.NullToString(row("Drug_name"))
                biz.Sex_distinction = Utility.NullToString(row("Sex_distinction"))
                biz.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))

                bizCol.Add(biz)
            Next

            Return bizCol
        End Function

        ''' <summary>
        ''' Select multiple Sex_kinki_views.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Sex_kinki_viewTable
            ' Typed-table counterpart of GetAll, with the same data_state filter.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function
        ''' <summary>
        ''' Select multiple Sex_kinki_views.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Sex_kinki_viewTable

            ' Same statement as GetByWhere, but the results fill a Sex_kinki_viewTable.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM sex_kinki_view")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim typedTable As New Sex_kinki_viewTable()
            For Each row As DataRow In dt.Rows
                ' A new row is taken from the typed table, filled, and then attached through
                ' AddSex_kinki_viewRow.
                Dim typedRow As Sex_kinki_viewRow = typedTable.NewSex_kinki_viewRow()

                typedRow.Drug_code = Utility.NullToString(row("Drug_code"))
                typedRow.Drug_name = Utility.NullToString(row("Drug_name"))
                typedRow.Sex_distinction = Utility.NullToString(row("Sex_distinction"))
                typedRow.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))

                typedTable.AddSex_kinki_viewRow(typedRow)
            Next

            Return typedTable
        End Function

       
        Public Shared Function CountAll() As Integer
            ' Uses the same data_state filter as GetAll and GetTable, so the count matches the
            ' number of rows those methods return.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function
        ''' <summary>
        ''' whereSQL works as in GetByWhere, and the COUNT(*) scalar is returned through CInt.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT COUNT(*) FROM sex_kinki_view ")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
    End Class
End Namespace
