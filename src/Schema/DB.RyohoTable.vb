' Defines a typed DataTable with eight columns, whose CLR types and nullability are set in
' InitClass, and a typed RyohoRow reached through an indexer and add, remove and new-row helpers.
' The parameterless constructor builds the columns. The DataTable-copying constructor copies only
' table-level settings, so its column fields stay unset until InitVars runs against columns that
' already exist. Clone depends on CreateInstance and then InitVars, so that the private column
' fields point at the clone's own columns. Rows are created through NewRowFromBuilder, which is
' why casting the result of NewRow to RyohoRow succeeds.
Option Strict Off
Option Explicit On

Imports System.Data
Imports FENDAZA.Common
Namespace Schema

    '''<summary>
    '''料金共通マスタ
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class RyohoTable
        Inherits DataTable
        Implements IEnumerable


        ''' <summary>
        ''' Each field holds the DataColumn that InitClass created or that InitVars found by name,
        ''' and the Friend properties below return it, so callers can address a column by reference
        ''' instead of looking it up by string.
        ''' </summary>
        Private m_Ryoho_codeColumn As DataColumn '料金コード(比較用)
        Private m_Ryoho_meiColumn As DataColumn '料金名
        Private m_Base_idColumn As DataColumn '施設コード
        Private m_Create_dateColumn As DataColumn '作成日
        Private m_Create_user_idColumn As DataColumn '作成者ID
        Private m_Update_dateColumn As DataColumn '更新日
        Private m_Update_user_idColumn As DataColumn '更新者ID
        Private m_Data_stateColumn As DataColumn 'データステータス

#Region "Constructor"
        ''' <summary>
        ''' Builds the schema at once, so a table made this way has all eight columns before any row
        ''' is added.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RyohoTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' The source table must belong to a DataSet, because CaseSensitive, Locale and Namespace
        ''' are compared with the DataSet's values and copied only where the table differs. Prefix,
        ''' MinimumCapacity and DisplayExpression are copied whatever their values, and no columns
        ''' are added here.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, so a table set to "ja-JP" inside a
            ' DataSet set to "en-US" passes its own locale to the new table.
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

#End Region  'Constructor

        ''' <summary>
        ''' Hidden from designer property grids. It equals Rows.Count, which still includes rows
        ''' marked deleted until their changes are accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position. An index outside 0 to Count - 1 throws from the
        ''' Rows collection. The cast holds for rows this table creates, because they come from
        ''' NewRowFromBuilder.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As RyohoRow
            Get
                Return CType(Me.Rows(index), RyohoRow)
            End Get
        End Property

#Region "Properties"

        Friend ReadOnly Property Ryoho_codeColumn() As DataColumn
            Get
                Return m_Ryoho_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Ryoho_meiColumn() As DataColumn
            Get
                Return m_Ryoho_meiColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property

#End Region  'Properties


#Region "Public Methods"

        ''' <summary>
        ''' The row must come from this table, for example from NewRyohoRow, and must not already be
        ''' in a table, or Rows.Add throws.
        ''' </summary>
        Public Sub AddRyohoRow(ByVal row As RyohoRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey() As RyohoRow

            Return CType(Me.Rows.Find(New Object() {}), RyohoRow)

        End Function

        ''' <summary>
        ''' Enumerates the underlying rows, so For Each over the table yields Object items that
        ''' callers cast to RyohoRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

#End Region  'Public Methods


#Region "Protected Methods"

        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance and copies the schema. InitVars then
        ''' rebinds the private fields by column name, so the clone's column properties refer to
        ''' columns in the clone's own Columns collection.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RyohoTable = CType(MyBase.Clone(), RyohoTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone uses this to get an instance of the derived type, which is what lets the
        ''' CType in Clone succeed.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New RyohoTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name. A name absent from Columns leaves its field Nothing, so
        ''' these strings must match the names given in InitClass exactly.
        ''' </summary>
        Friend Sub InitVars()
            m_Ryoho_codeColumn = MyBase.Columns("Ryoho_code")
            m_Ryoho_meiColumn = MyBase.Columns("Ryoho_mei")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Adds the columns in a fixed order, and ItemArray uses the same order, so Ryoho_code is
        ''' index 0 and Data_state is index 7. Ryoho_mei and Base_id are the only columns that
        ''' accept DBNull.
        ''' </summary>
        Friend Sub InitClass()
            m_Ryoho_codeColumn = New DataColumn("Ryoho_code", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Ryoho_codeColumn)
            m_Ryoho_codeColumn.AllowDBNull = False
            m_Ryoho_codeColumn.Caption = "Ryoho_code"

            m_Ryoho_meiColumn = New DataColumn("Ryoho_mei", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Ryoho_meiColumn)
            m_Ryoho_meiColumn.AllowDBNull = True
            m_Ryoho_meiColumn.Caption = "Ryoho_mei"

            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' The data type is the DataState enum, so values are held as that enum rather than as
            ' a bare integer.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

#End Region  'Protected Methods

        ''' <summary>
        ''' NewRow produces the row through NewRowFromBuilder, so the cast succeeds. The row stays
        ''' detached until it is passed to AddRyohoRow.
        ''' </summary>
        Public Function NewRyohoRow() As RyohoRow
            Return CType(Me.NewRow(), RyohoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RyohoRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type this table produces.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RyohoRow)
        End Function

        ''' <summary>
        ''' Passes straight through to the base, which raises the RowChanged event. The three
        ''' overrides below do the same for their own events.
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
        ''' Rows.Remove takes the row out of the collection entirely instead of leaving it marked
        ''' deleted.
        ''' </summary>
        Public Sub RemoveRyohoRow(ByVal row As RyohoRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' A one-element ItemArray sets only index 0, so Ryoho_code is given 0 and every other
        ''' column keeps the value NewRow gave it.
        ''' </summary>
        Public Function AddRyohoRow() As RyohoRow
            Dim rowRyohoRow As RyohoRow = CType(Me.NewRow(), RyohoRow)
            rowRyohoRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowRyohoRow)
            Return rowRyohoRow
        End Function

    End Class


End Namespace
