Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over this class's members instead of
''' into them, so stepping through code that reads a column property does not stop inside it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ActionsTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the table's eighteen columns. InitClass fills them when the table is
    ''' built, and InitVars fills them again by name after Clone. Every column property below reads
    ''' one of these fields instead of searching the Columns collection.
    ''' </summary>
    Private m_Actions_idColumn As DataColumn
    Private m_Actions_nameColumn As DataColumn
    Private m_Priority_flagColumn As DataColumn
    Private m_PriceColumn As DataColumn
    Private m_TimeColumn As DataColumn
    Private m_Course_treatment_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Contract_stateColumn As DataColumn
    Private m_Reserve_remarkColumn As DataColumn
    Private m_Reserve_remark_priority_flagColumn As DataColumn
    Private m_Video_chat_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can create the table. It passes the
    ''' table name to DataTable and then runs InitClass, so a new instance already holds all
    ''' eighteen columns before any row exists.
    ''' </summary>
    Friend Sub New()
        MyBase.New("ActionsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its cached field unchanged. The value is Nothing only if
    ''' InitVars found no column under the expected name.
    ''' </summary>
    Friend ReadOnly Property Actions_idColumn() As DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_nameColumn() As DataColumn
        Get
            Return Me.m_Actions_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Priority_flagColumn() As DataColumn
        Get
            Return Me.m_Priority_flagColumn
        End Get
    End Property

    Friend ReadOnly Property PriceColumn() As DataColumn
        Get
            Return Me.m_PriceColumn
        End Get
    End Property

    Friend ReadOnly Property TimeColumn() As DataColumn
        Get
            Return Me.m_TimeColumn
        End Get
    End Property

    Friend ReadOnly Property Course_treatment_flagColumn() As DataColumn
        Get
            Return Me.m_Course_treatment_flagColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Contract_stateColumn() As DataColumn
        Get
            Return Me.m_Contract_stateColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_remarkColumn() As DataColumn
        Get
            Return Me.m_Reserve_remarkColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_remark_priority_flagColumn() As DataColumn
        Get
            Return Me.m_Reserve_remark_priority_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Video_chat_flagColumn() As DataColumn
        Get
            Return Me.m_Video_chat_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row should come from NewActionsRow on this same table. DataRowCollection.Add throws an
    ''' ArgumentException if the row already belongs to this table or to another one.
    ''' </summary>
    Public Sub AddActionsRow(ByVal row As ActionsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema, but not the rows, into an object that DataTable obtains from
    ''' CreateInstance. That object is an ActionsTable, which is why this cast succeeds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As ActionsTable = CType(MyBase.Clone, ActionsTable)
        ' Rebinds every cached field by name to the clone's own Columns collection. Afterwards
        ' each column property on the clone refers to a column in the clone, not to one in the
        ' source table.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a fresh table of the same type, for example in Clone.
    ''' Returning the derived class keeps the typed columns and the row factory on the copy.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New ActionsTable()
    End Function

    ''' <summary>
    ''' Looks up each column by its name string. DataColumnCollection returns Nothing for an unknown
    ''' name, so these strings must match the names in InitClass exactly; otherwise the field
    ''' becomes Nothing without any error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_Actions_nameColumn = Me.Columns("Actions_name")
        Me.m_Priority_flagColumn = Me.Columns("Priority_flag")
        Me.m_PriceColumn = Me.Columns("Price")
        Me.m_TimeColumn = Me.Columns("Time")
        Me.m_Course_treatment_flagColumn = Me.Columns("Course_treatment_flag")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Contract_stateColumn = Me.Columns("Contract_state")
        Me.m_Reserve_remarkColumn = Me.Columns("Reserve_remark")
        Me.m_Reserve_remark_priority_flagColumn = Me.Columns("Reserve_remark_priority_flag")
        Me.m_Video_chat_flagColumn = Me.Columns("Video_chat_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the columns in a fixed order, and that order sets their ordinals: Actions_id is column
    ''' 0 and Data_state is column 17. Each column has no expression and uses MappingType.Element,
    ''' so it stores a plain value that is written to XML as a child element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_nameColumn = New DataColumn("Actions_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_nameColumn)
        Me.m_Priority_flagColumn = New DataColumn("Priority_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Priority_flagColumn)
        ' Price is Decimal, so amounts such as 0.10 are stored exactly, without binary
        ' floating-point rounding.
        Me.m_PriceColumn = New DataColumn("Price", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PriceColumn)
        ' Time is stored as text, so sorting and comparison are done on strings, not on durations.
        ' For example, "9:00" sorts after "10:00" because "9" comes after "1".
        Me.m_TimeColumn = New DataColumn("Time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TimeColumn)
        Me.m_Course_treatment_flagColumn = New DataColumn("Course_treatment_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_treatment_flagColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        ' Contract_state holds a value of the ContractState enum rather than a raw integer, so
        ' rows expose the typed enum.
        Me.m_Contract_stateColumn = New DataColumn("Contract_state", GetType(Global.FENDAZA.Common.Enums.ContractState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contract_stateColumn)
        Me.m_Reserve_remarkColumn = New DataColumn("Reserve_remark", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_remarkColumn)
        Me.m_Reserve_remark_priority_flagColumn = New DataColumn("Reserve_remark_priority_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_remark_priority_flagColumn)
        Me.m_Video_chat_flagColumn = New DataColumn("Video_chat_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Video_chat_flagColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state holds the DataState enum. The last six columns, from Base_id through
        ' Data_state, have the same names and types in every table shown.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the result is an ActionsRow and the cast holds.
    ''' The row starts detached, with every column set to DBNull, until AddActionsRow attaches it.
    ''' </summary>
    Public Function NewActionsRow() As ActionsRow
        Return CType(Me.NewRow, ActionsRow)
    End Function

    ''' <summary>
    ''' DataTable calls this factory for each new row, including rows it creates while loading data.
    ''' It must return the same type that GetRowType reports.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New ActionsRow(builder)
    End Function

    ''' <summary>
    ''' Reports ActionsRow as the row class. This must match NewRowFromBuilder so that code relying
    ''' on the reported type gets the class that is actually created.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(ActionsRow)
    End Function
End Class
End Namespace
