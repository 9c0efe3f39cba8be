' Typed DataTable with five nullable String columns: Drug_code and four Wrd_rece columns. The
' parameterless constructor creates the columns through InitClass and caches each one in a field.
' Clone rebinds those fields by name through InitVars. NewRowFromBuilder builds the rows as
' Tekio_rece_link_level_viewRow, which the indexer and the New and Add methods cast to. Because
' every column accepts DBNull, a row passes the null checks with only some values set.
Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger pass over this class's members while stepping.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tekio_rece_link_level_viewTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached columns, set by InitClass for a new table or by InitVars for a clone; each is
        ''' Nothing before either runs.
        ''' </summary>
        Private m_Drug_codeColumn As DataColumn
        Private m_Wrd_rece_code_shuColumn As DataColumn
        Private m_Wrd_rece_code_jyuColumn As DataColumn
        Private m_Wrd_rece_matching_shuColumn As DataColumn
        Private m_Wrd_rece_matching_jyuColumn As DataColumn

        ''' <summary>
        ''' Runs InitClass, so the table starts with all five columns in fixed order.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Tekio_rece_link_level_viewTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings, not columns or rows, and leaves the cached fields
        ''' Nothing until InitVars runs; the source table must sit in a DataSet, since each
        ''' comparison reads table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when the source differs from its DataSet, so matching
            ' settings stay inherited from the DataSet the new table joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides it from property grids; Rows.Count includes rows marked Deleted
        ''' but not yet accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based; an index outside 0 to Count - 1 throws from the row collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Tekio_rece_link_level_viewRow
            Get
                Return CType(Me.Rows(index), Tekio_rece_link_level_viewRow)
            End Get
        End Property

        Friend ReadOnly Property Drug_codeColumn() As DataColumn
            Get
                Return m_Drug_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_code_shuColumn() As DataColumn
            Get
                Return m_Wrd_rece_code_shuColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_code_jyuColumn() As DataColumn
            Get
                Return m_Wrd_rece_code_jyuColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_matching_shuColumn() As DataColumn
            Get
                Return m_Wrd_rece_matching_shuColumn
            End Get
        End Property

        Friend ReadOnly Property Wrd_rece_matching_jyuColumn() As DataColumn
            Get
                Return m_Wrd_rece_matching_jyuColumn
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add refuses a row that belongs to another table; null checks pass because no column
        ''' forbids DBNull.
        ''' </summary>
        Public Sub AddTekio_rece_link_level_viewRow(ByVal row As Tekio_rece_link_level_viewRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Hands an empty key array to Rows.Find, which compares the given values with the table's
        ''' PrimaryKey columns.
        ''' </summary>
        Public Function FindByPrimaryKey() As Tekio_rece_link_level_viewRow
            Return CType(Me.Rows.Find(New Object() {}), Tekio_rece_link_level_viewRow)
        End Function

        ''' <summary>
        ''' Rows come back in collection order, typed as Object, so callers cast each to the row
        ''' class.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a table from CreateInstance, so InitVars rebinds
        ''' the fields to the clone's columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Tekio_rece_link_level_viewTable = CType(MyBase.Clone, Tekio_rece_link_level_viewTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Tekio_rece_link_level_viewTable
        End Function

        ''' <summary>
        ''' Looks up each column by name; a missing name leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_Drug_codeColumn = MyBase.Columns("Drug_code")
            m_Wrd_rece_code_shuColumn = MyBase.Columns("Wrd_rece_code_shu")
            m_Wrd_rece_code_jyuColumn = MyBase.Columns("Wrd_rece_code_jyu")
            m_Wrd_rece_matching_shuColumn = MyBase.Columns("Wrd_rece_matching_shu")
            m_Wrd_rece_matching_jyuColumn = MyBase.Columns("Wrd_rece_matching_jyu")
        End Sub

        ''' <summary>
        ''' Add order sets ItemArray positions, Drug_code at 0 through Wrd_rece_matching_jyu at 4;
        ''' every column is String and allows DBNull.
        ''' </summary>
        Friend Sub InitClass()
            m_Drug_codeColumn = New DataColumn("Drug_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Drug_codeColumn)
            m_Drug_codeColumn.AllowDBNull = True
            m_Drug_codeColumn.Caption = "Drug_code"
            m_Wrd_rece_code_shuColumn = New DataColumn("Wrd_rece_code_shu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Wrd_rece_code_shuColumn)
            m_Wrd_rece_code_shuColumn.AllowDBNull = True
            m_Wrd_rece_code_shuColumn.Caption = "Wrd_rece_code_shu"
            m_Wrd_rece_code_jyuColumn = New DataColumn("Wrd_rece_code_jyu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Wrd_rece_code_jyuColumn)
            m_Wrd_rece_code_jyuColumn.AllowDBNull = True
            m_Wrd_rece_code_jyuColumn.Caption = "Wrd_rece_code_jyu"
            m_Wrd_rece_matching_shuColumn = New DataColumn("Wrd_rece_matching_shu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Wrd_rece_matching_shuColumn)
            m_Wrd_rece_matching_shuColumn.AllowDBNull = True
            m_Wrd_rece_matching_shuColumn.Caption = "Wrd_rece_matching_shu"
            m_Wrd_rece_matching_jyuColumn = New DataColumn("Wrd_rece_matching_jyu", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Wrd_rece_matching_jyuColumn)
            m_Wrd_rece_matching_jyuColumn.AllowDBNull = True
            m_Wrd_rece_matching_jyuColumn.Caption = "Wrd_rece_matching_jyu"
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so the cast holds; the row is detached
        ''' until added.
        ''' </summary>
        Public Function NewTekio_rece_link_level_viewRow() As Tekio_rece_link_level_viewRow
            Return CType(Me.NewRow, Tekio_rece_link_level_viewRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Tekio_rece_link_level_viewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Tekio_rece_link_level_viewRow)
        End Function

        ''' <summary>
        ''' These four overrides only call the base, which raises the public events; removing a call
        ''' would stop its event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub

        ''' <summary>
        ''' Rows.Remove drops the row outright instead of marking it Deleted.
        ''' </summary>
        Public Sub RemoveTekio_rece_link_level_viewRow(ByVal row As Tekio_rece_link_level_viewRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddTekio_rece_link_level_viewRow() As Tekio_rece_link_level_viewRow
            Dim rowTekio_rece_link_level_viewRow As Tekio_rece_link_level_viewRow = CType(Me.NewRow, Tekio_rece_link_level_viewRow)
            ' Only the first column is set: 0 is stored in Drug_code as the string "0", and the
            ' other four stay DBNull, which every column allows.
            rowTekio_rece_link_level_viewRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowTekio_rece_link_level_viewRow)
            Return rowTekio_rece_link_level_viewRow
        End Function
    End Class

End Namespace
