' A typed DataTable that holds rows linking a JyukyuNo number to a city name, with a sequence, an
' expiry date and audit columns. The parameterless constructor runs InitClass, which builds eleven
' columns in a fixed order and keeps a field for each. Rows come from NewRow by way of
' NewRowFromBuilder, so the indexer, FindByPrimaryKey and the enumerator can treat them as
' JyukyuNoCityRow. Clone relies on CreateInstance to make the copy and on InitVars to rebind the
' column fields by name.
Namespace Schema
    ''' <summary>
    ''' Implementing IEnumerable lets callers write For Each over the table. DebuggerStepThrough
    ''' makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class JyukyuNoCityTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Instance fields, so each table has its own. They point at the columns this instance's
        ''' InitClass or InitVars set.
        ''' </summary>
        Private m_JyukyuNoCity_IDColumn As DataColumn
        Private m_JyukyuNoColumn As DataColumn
        Private m_CityNameColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Expire_dateColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' The table is named JyukyuNoCityTable, and its columns exist as soon as construction
        ''' finishes, which CreateInstance relies on.
        ''' </summary>
        Friend Sub New()
            MyBase.New("JyukyuNoCityTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Only table-level settings are copied; the column fields stay Nothing until InitVars
        ''' runs. The table passed in must belong to a DataSet, because table.DataSet is read in
        ''' each comparison.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Each of these settings is copied only when the source table overrides its DataSet,
            ' so matching values stay inherited once this table joins a DataSet.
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
        ''' The count includes rows marked Deleted until AcceptChanges runs. Browsable(False) hides
        ''' the property from property grids.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index outside Rows throws IndexOutOfRangeException. The cast holds because
        ''' NewRowFromBuilder creates every row in this table.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As JyukyuNoCityRow
            Get
                Return CType(Me.Rows(index), JyukyuNoCityRow)
            End Get
        End Property

        ''' <summary>
        ''' This accessor and the others below return Nothing if the DataTable overload built the
        ''' table and InitVars has not yet run.
        ''' </summary>
        Friend ReadOnly Property JyukyuNoCity_IDColumn() As DataColumn
            Get
                Return m_JyukyuNoCity_IDColumn
            End Get
        End Property
        Friend ReadOnly Property CityNameColumn() As DataColumn
            Get
                Return m_CityNameColumn
            End Get
        End Property
        Friend ReadOnly Property JyukyuNoColumn() As DataColumn
            Get
                Return m_JyukyuNoColumn
            End Get
        End Property
        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property
        Friend ReadOnly Property Expire_dateColumn() As DataColumn
            Get
                Return m_Expire_dateColumn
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

        ''' <summary>
        ''' Rows.Add validates AllowDBNull and any constraints, and it throws ArgumentException if
        ''' the row already belongs to a table.
        ''' </summary>
        Public Sub AddJyukyuNoCityRow(ByVal row As JyukyuNoCityRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The caller must first set PrimaryKey to one column, such as JyukyuNoCity_IDColumn,
        ''' because InitClass sets none and Rows.Find throws MissingPrimaryKeyException without one.
        ''' Find returns Nothing when no row matches.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal JyukyuNoCity_id As Integer) As JyukyuNoCityRow
            Return CType(Me.Rows.Find(New Object() {JyukyuNoCity_id}), JyukyuNoCityRow)
        End Function

        ''' <summary>
        ''' The enumerator yields rows from Rows, including those marked Deleted. Changing Rows
        ''' during enumeration throws InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Re-points the column fields at the clone's own columns after MyBase.Clone copies
        ''' the schema.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The cast holds because CreateInstance returns this type, and InitVars runs only on
            ' the copy.
            Dim cln As JyukyuNoCityTable = CType(MyBase.Clone, JyukyuNoCityTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Clone calls this to get a blank instance of the same type.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New JyukyuNoCityTable
        End Function

        ''' <summary>
        ''' Lookup is by name, and a name that differs from InitClass leaves its field Nothing
        ''' without an error.
        ''' </summary>
        Friend Sub InitVars()
            m_JyukyuNoCity_IDColumn = Me.Columns.Item("JyukyuNoCity_ID")
            m_JyukyuNoColumn = Me.Columns.Item("JyukyuNo")
            m_CityNameColumn = Me.Columns.Item("CityName")
            m_SeqColumn = Me.Columns.Item("Seq")
            m_Expire_dateColumn = Me.Columns.Item("Expire_date")
            m_Base_idColumn = Me.Columns.Item("Base_id")
            m_Create_dateColumn = Me.Columns.Item("Create_date")
            m_Create_user_idColumn = Me.Columns.Item("Create_user_id")
            m_Update_dateColumn = Me.Columns.Item("Update_date")
            m_Update_user_idColumn = Me.Columns.Item("Update_user_id")
            m_Data_stateColumn = Me.Columns.Item("Data_state")
        End Sub

        Friend Sub InitClass()
            ' The order of the adds fixes the ordinals at 0 to 10, with JyukyuNoCity_ID at 0,
            ' which AddJyukyuNoCityRow() writes by position.
            m_JyukyuNoCity_IDColumn = New DataColumn("JyukyuNoCity_ID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_JyukyuNoCity_IDColumn)
            m_JyukyuNoCity_IDColumn.AllowDBNull = False
            m_JyukyuNoCity_IDColumn.Caption = "JyukyuNoCity_ID"

            ' JyukyuNo is stored as an Integer, so any value assigned to it must convert to
            ' Integer, and it rejects DBNull.
            m_JyukyuNoColumn = New DataColumn("JyukyuNo", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_JyukyuNoColumn)
            m_JyukyuNoColumn.AllowDBNull = False
            m_JyukyuNoColumn.Caption = "JyukyuNo"

            m_CityNameColumn = New DataColumn("CityName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_CityNameColumn)
            m_CityNameColumn.AllowDBNull = False
            m_CityNameColumn.Caption = "CityName"

            ' Seq holds an Integer value and may be null.
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = True
            m_SeqColumn.Caption = "Seq"

            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"

            ' Base_id accepts DBNull here, unlike the required Base_id in IntroductionTable. Three
            ' columns in this table are nullable: Seq, Expire_date and Base_id.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' Data_state holds the DataState enum and rejects DBNull, like the other seven
            ' required columns.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The new row is detached and carries default values until it is passed to
        ''' AddJyukyuNoCityRow(row).
        ''' </summary>
        Public Function NewJyukyuNoCityRow() As JyukyuNoCityRow
            Return CType(Me.NewRow, JyukyuNoCityRow)
        End Function

        ''' <summary>
        ''' DataTable creates every row of this table here, which is why the typed casts elsewhere
        ''' hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New JyukyuNoCityRow(builder)
        End Function

        ''' <summary>
        ''' Select and similar calls use this type when they build row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(JyukyuNoCityRow)
        End Function

        ''' <summary>
        ''' These overrides only forward to the base class, which raises the public row events;
        ''' without the MyBase calls, those events would never fire.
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
        ''' The row leaves Rows at once and becomes Detached, with no Deleted state kept for an
        ''' adapter to send.
        ''' </summary>
        Public Sub RemoveJyukyuNoCityRow(ByVal row As JyukyuNoCityRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Only ordinal 0, JyukyuNoCity_ID, is set, to 0; every other column keeps its NewRow
        ''' value. Repeated calls give several rows whose ID is 0, and if PrimaryKey is set on that
        ''' column, the second Rows.Add throws ConstraintException.
        ''' </summary>
        Public Function AddJyukyuNoCityRow() As JyukyuNoCityRow
            Dim rowJyukyuNoCityRow As JyukyuNoCityRow = CType(Me.NewRow, JyukyuNoCityRow)
            rowJyukyuNoCityRow.ItemArray = New Object() {+0}
            Me.Rows.Add(rowJyukyuNoCityRow)
            Return rowJyukyuNoCityRow
        End Function

    End Class

End Namespace
