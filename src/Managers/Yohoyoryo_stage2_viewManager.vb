' Reads rows of the yohoyoryo_stage2_view database view and returns them as a list of
' Yohoyoryo_stage2_view objects, as a typed Yohoyoryo_stage2_viewTable, or as a row count. Each
' form has a ByWhere method that builds a query on the view and runs it through DataHandler. That
' method adds " WHERE " and the caller's condition only when the condition is non-empty. GetAll,
' GetTable and CountAll take no arguments and call their ByWhere counterpart with a condition that
' drops rows whose data_state is the Deleted state. Every column is copied as a string through
' Utility.NullToString.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
	''' <summary>
	''' Yohoyoryo_stage2_viewManager のビジネス開始層関数集
	''' </summary>
	Public NotInheritable Class Yohoyoryo_stage2_viewManager
        
#Region "Get関数"
        
        ''' <summary>
		''' すべてのYohoyoryo_stage2_viewオブジェクトをデータベースから読み込みます。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetAll() As List(Of Yohoyoryo_stage2_view)
			' Utility.ToSqlValue turns the enum value into a SQL literal, so the query reads "...
			' WHERE data_state <> " followed by that literal, and rows in every other state are
			' kept.
			Return GetByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' SQLに el where を追記した条件に基づいて、Yohoyoryo_stage2_viewオブジェクトの一覧を返します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetByWhere(whereSQL As [String]) As List(Of Yohoyoryo_stage2_view)
			Dim sb As New StringBuilder()
			sb.Append("SELECT * FROM yohoyoryo_stage2_view")
			' The condition is appended verbatim, so it must already be valid SQL with its
			' literals formatted. An empty string returns every row, deleted ones included, and
			' Nothing raises a NullReferenceException at this Length check.
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
			Dim _list As New List(Of Yohoyoryo_stage2_view)()
			For Each dr As DataRow In dt.Rows
				Dim _yohoyoryo_stage2_view As New Yohoyoryo_stage2_view()
				' Columns are looked up by name, so a column absent from the view makes the
				' DataRow indexer throw. NullToString gives each of the twelve fields a string
				' value.
				_yohoyoryo_stage2_view.Drug_code = Utility.NullToString(dr("Drug_code"))
				_yohoyoryo_stage2_view.Drug_name = Utility.NullToString(dr("Drug_name"))
				_yohoyoryo_stage2_view.Nenrei_saisho = Utility.NullToString(dr("Nenrei_saisho"))
				_yohoyoryo_stage2_view.Nenrei_saidai = Utility.NullToString(dr("Nenrei_saidai"))
				_yohoyoryo_stage2_view.Taiju_keisu = Utility.NullToString(dr("Taiju_keisu"))
				_yohoyoryo_stage2_view.Taihyomenseki_keisu = Utility.NullToString(dr("Taihyomenseki_keisu"))
				_yohoyoryo_stage2_view.Toyoryo_kubun = Utility.NullToString(dr("Toyoryo_kubun"))
				_yohoyoryo_stage2_view.Toyokaisu_jogen = Utility.NullToString(dr("Toyokaisu_jogen"))
				_yohoyoryo_stage2_view.Tani_mei_sz = Utility.NullToString(dr("Tani_mei_sz"))
				_yohoyoryo_stage2_view.Toyosaidaiyoryo_sz = Utility.NullToString(dr("Toyosaidaiyoryo_sz"))
				_yohoyoryo_stage2_view.Mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Mujokentoyoryo_jogen_kubun"))
				_yohoyoryo_stage2_view.Mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Mujokentoyoryo_jogen_sz"))
				_list.Add(_yohoyoryo_stage2_view)
			Next
			Return _list
		End Function

		''' <summary>
		''' すべてのYohoyoryo_stage2_viewオブジェクトをデータベースから読み込み、データテーブルとして返します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTable() As Yohoyoryo_stage2_viewTable
			' GetTable uses the same deleted-state filter as GetAll, so the list form and the
			' table form return the same rows.
			Return GetTableByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' SQLに el where を追記した条件に基づいて、データテーブルとして返します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTableByWhere(whereSQL As [String]) As Yohoyoryo_stage2_viewTable
			Dim sb As New StringBuilder()
			sb.Append("SELECT * FROM yohoyoryo_stage2_view")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
			Dim table As New Yohoyoryo_stage2_viewTable()
			For Each dr As DataRow In dt.Rows
				' Rows are created from the typed table so they carry its schema. They are added
				' one at a time, in the order the query returned them.
				Dim row As Yohoyoryo_stage2_viewRow = table.NewYohoyoryo_stage2_viewRow()
				row.Drug_code = Utility.NullToString(dr("Drug_code"))
				row.Drug_name = Utility.NullToString(dr("Drug_name"))
				row.Nenrei_saisho = Utility.NullToString(dr("Nenrei_saisho"))
				row.Nenrei_saidai = Utility.NullToString(dr("Nenrei_saidai"))
				row.Taiju_keisu = Utility.NullToString(dr("Taiju_keisu"))
				row.Taihyomenseki_keisu = Utility.NullToString(dr("Taihyomenseki_keisu"))
				row.Toyoryo_kubun = Utility.NullToString(dr("Toyoryo_kubun"))
				row.Toyokaisu_jogen = Utility.NullToString(dr("Toyokaisu_jogen"))
				row.Tani_mei_sz = Utility.NullToString(dr("Tani_mei_sz"))
				row.Toyosaidaiyoryo_sz = Utility.NullToString(dr("Toyosaidaiyoryo_sz"))
				row.Mujokentoyoryo_jogen_kubun = Utility.NullToString(dr("Mujokentoyoryo_jogen_kubun"))
				row.Mujokentoyoryo_jogen_sz = Utility.NullToString(dr("Mujokentoyoryo_jogen_sz"))
				table.AddYohoyoryo_stage2_viewRow(row)
			Next
			Return table
		End Function

#End Region
		
#Region "Count関数"

		''' <summary>
		''' すべての行数を返します。
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere([String].Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' SQLに el where を追記した条件に基づいた行数を返します。
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As [String]) As Integer
			Dim sb As New StringBuilder()
			' The trailing space here, together with " WHERE ", gives a double space, which SQL
			' ignores.
			sb.Append("SELECT COUNT(*) FROM yohoyoryo_stage2_view ")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If
			' COUNT(*) yields one scalar value, which CInt converts to the Integer result.
			Return CInt(DataHandler.GetScalar(sb.ToString()))
		End Function

#End Region
	End Class
End Namespace
