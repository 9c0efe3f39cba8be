' Defines a typed DataTable of KinkiReceLink_viewRow objects over six string columns, all of which
' accept DBNull, and it keeps no creation or update columns. The parameterless constructor runs
' InitClass, which creates the columns and stores them in the instance fields. InitVars later
' rebinds those fields by name, as Clone needs. Rows are made by NewKinkiReceLink_viewRow through
' NewRowFromBuilder, attached with AddKinkiReceLink_viewRow, and read through the Item indexer or
' For Each.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
''' Debugger stepping passes over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class KinkiReceLink_viewTable
	Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable


	''' <summary>
	''' Like the other typed tables, each instance holds its own references, set by its own
	''' InitClass or InitVars run.
	''' </summary>
	Private m_Drug_codeColumn As System.Data.DataColumn
	Private m_Drug_nameColumn As System.Data.DataColumn
	Private m_Kwd_prm_codeColumn As System.Data.DataColumn
	Private m_Wrd_nameColumn As System.Data.DataColumn
	Private m_Wrd_rece_codeColumn As System.Data.DataColumn
	Private m_Wrd_rece_matchingColumn As System.Data.DataColumn


    ''' <summary>
    ''' InitClass must run before rows are made, or the column fields stay Nothing.
    ''' </summary>
    Friend Sub New()
		MyBase.New("KinkiReceLink_viewTable")
		Me.InitClass()
	End Sub

	''' <summary>
	''' Adds no columns: the fields stay Nothing until InitVars runs against a table that has them,
	''' and table.DataSet must be set, since each test reads it.
	''' </summary>
	Friend Sub New(ByVal table As System.Data.DataTable)
		MyBase.New(table.TableName)
		' CaseSensitive, Locale and Namespace are copied only when they differ from the DataSet's,
		' so equal values keep following the DataSet.
		If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
			Me.CaseSensitive = table.CaseSensitive
		End If
		' Comparing culture names means "ja-JP" against "ja-JP" copies nothing, even when the two
		' CultureInfo objects differ.
		If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
			Me.Locale = table.Locale
		End If
		If (table.Namespace <> table.DataSet.Namespace) Then
			Me.Namespace = table.Namespace
		End If
		Me.Prefix = table.Prefix
		Me.MinimumCapacity = table.MinimumCapacity
		Me.DisplayExpression = table.DisplayExpression
	End Sub

    <System.ComponentModel.Browsable(False)> _
	Public ReadOnly Property Count() As Integer
		Get
			Return Me.Rows.Count
		End Get
	End Property

	''' <summary>
	''' An index outside 0 to Count minus 1 throws; the cast holds because NewRowFromBuilder types
	''' each row.
	''' </summary>
	Default Public ReadOnly Property Item(ByVal index As Integer) As KinkiReceLink_viewRow
		Get
			Return CType(Me.Rows(index), KinkiReceLink_viewRow)
		End Get
	End Property

	Friend ReadOnly Property Drug_codeColumn() As System.Data.DataColumn
		Get
			Return m_Drug_codeColumn
		End Get
	End Property

	Friend ReadOnly Property Drug_nameColumn() As System.Data.DataColumn
		Get
			Return m_Drug_nameColumn
		End Get
	End Property

	Friend ReadOnly Property Kwd_prm_codeColumn() As System.Data.DataColumn
		Get
			Return m_Kwd_prm_codeColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_nameColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_nameColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_rece_codeColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_rece_codeColumn
		End Get
	End Property

	Friend ReadOnly Property Wrd_rece_matchingColumn() As System.Data.DataColumn
		Get
			Return m_Wrd_rece_matchingColumn
		End Get
	End Property

	''' <summary>
	''' Rows.Add throws if the row belongs to another table or is already attached; since every
	''' column here allows DBNull, a row with no values set is still accepted.
	''' </summary>
	Public Overloads Sub AddKinkiReceLink_viewRow(ByVal row As KinkiReceLink_viewRow)
		Me.Rows.Add(row)
	End Sub

	Public Overloads Function FindByPrimaryKey() As KinkiReceLink_viewRow
		Return CType(Me.Rows.Find(New Object(-1) {}), KinkiReceLink_viewRow)
	End Function

	''' <summary>
	''' For Each over the table yields its rows in collection order, each castable to
	''' KinkiReceLink_viewRow.
	''' </summary>
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return Me.Rows.GetEnumerator
	End Function

	Public Overrides Function Clone() As System.Data.DataTable
		' The base Clone creates the copy through CreateInstance, so the cast succeeds, and
		' InitVars then points the fields at the copy's own columns.
		Dim cln As KinkiReceLink_viewTable = CType(MyBase.Clone, KinkiReceLink_viewTable)
		cln.InitVars()
		Return cln
	End Function

	Protected Overrides Function CreateInstance() As System.Data.DataTable
		Return New KinkiReceLink_viewTable
	End Function

	Friend Sub InitVars()
		' A name with no matching column yields Nothing, so that field is left Nothing without an
		' error.
		m_Drug_codeColumn = Me.Columns("Drug_code")
		m_Drug_nameColumn = Me.Columns("Drug_name")
		m_Kwd_prm_codeColumn = Me.Columns("Kwd_prm_code")
		m_Wrd_nameColumn = Me.Columns("Wrd_name")
		m_Wrd_rece_codeColumn = Me.Columns("Wrd_rece_code")
		m_Wrd_rece_matchingColumn = Me.Columns("Wrd_rece_matching")
	End Sub

	Friend Sub InitClass()
		' Ordinals follow this add order, Drug_code at 0 through Wrd_rece_matching at 5; every
		' column is String with AllowDBNull True.
		m_Drug_codeColumn = New System.Data.DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Drug_codeColumn)
		m_Drug_codeColumn.AllowDBNull = True
		m_Drug_codeColumn.Caption = "Drug_code"
		m_Drug_nameColumn = New System.Data.DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Drug_nameColumn)
		m_Drug_nameColumn.AllowDBNull = True
		m_Drug_nameColumn.Caption = "Drug_name"
		m_Kwd_prm_codeColumn = New System.Data.DataColumn("Kwd_prm_code", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Kwd_prm_codeColumn)
		m_Kwd_prm_codeColumn.AllowDBNull = True
		m_Kwd_prm_codeColumn.Caption = "Kwd_prm_code"
		m_Wrd_nameColumn = New System.Data.DataColumn("Wrd_name", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_nameColumn)
		m_Wrd_nameColumn.AllowDBNull = True
		m_Wrd_nameColumn.Caption = "Wrd_name"
		m_Wrd_rece_codeColumn = New System.Data.DataColumn("Wrd_rece_code", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_rece_codeColumn)
		m_Wrd_rece_codeColumn.AllowDBNull = True
		m_Wrd_rece_codeColumn.Caption = "Wrd_rece_code"
		m_Wrd_rece_matchingColumn = New System.Data.DataColumn("Wrd_rece_matching", GetType(String), Nothing, System.Data.MappingType.Element)
		Me.Columns.Add(m_Wrd_rece_matchingColumn)
		m_Wrd_rece_matchingColumn.AllowDBNull = True
		m_Wrd_rece_matchingColumn.Caption = "Wrd_rece_matching"
	End Sub

	''' <summary>
	''' The new row is detached and all DBNull until it is added.
	''' </summary>
	Public Function NewKinkiReceLink_viewRow() As KinkiReceLink_viewRow
		Return CType(Me.NewRow, KinkiReceLink_viewRow)
	End Function

	''' <summary>
	''' Reached through the base NewRow, so every row here is a KinkiReceLink_viewRow.
	''' </summary>
	Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
		Return New KinkiReceLink_viewRow(builder)
	End Function

	''' <summary>
	''' Used by the base class to type the row arrays it creates.
	''' </summary>
	Protected Overrides Function GetRowType() As System.Type
		Return GetType(KinkiReceLink_viewRow)
	End Function

	''' <summary>
	''' Each override just calls the base, which raises the public row events; without that call
	''' handlers would not be notified.
	''' </summary>
	Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowChanged(e)
	End Sub

	Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowChanging(e)
	End Sub

	Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowDeleted(e)
	End Sub

	Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
		MyBase.OnRowDeleting(e)
	End Sub

	''' <summary>
	''' Removes and detaches the row immediately rather than marking it Deleted.
	''' </summary>
	Public Sub RemoveKinkiReceLink_viewRow(ByVal row As KinkiReceLink_viewRow)
		Me.Rows.Remove(row)
	End Sub

	Public Overloads Function AddKinkiReceLink_viewRow() As KinkiReceLink_viewRow
		Dim row As KinkiReceLink_viewRow = CType(Me.NewRow, KinkiReceLink_viewRow)
		row.ItemArray = New Object() {0}
		Me.Rows.Add(row)
		Return row
	End Function

End Class
End Namespace
