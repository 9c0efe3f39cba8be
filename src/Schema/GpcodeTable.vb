Namespace Schema
''' <summary>
''' DebuggerStepThrough makes step-into pass over every member of this class. To trace column setup
''' or cloning line by line, take the attribute off for a while.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class GpcodeTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column object, so the typed properties need no lookup by name.
    ''' InitClass fills these fields when a table is built, and InitVars fills them again after
    ''' Clone. A new column therefore needs a field, a property and a line in both methods.
    ''' </summary>
    Private m_Gpcode_idColumn As DataColumn
    Private m_Gpcode_nameColumn As DataColumn
    ''' <summary>
    ''' Category_id is typed with an enumeration, not Integer, so it holds that enum's values.
    ''' </summary>
    Private m_Category_idColumn As DataColumn
    Private m_Ex_item1Column As DataColumn
    Private m_Ex_item2Column As DataColumn
    Private m_Ex_item3Column As DataColumn
    ''' <summary>
    ''' Seq is an Integer here, so a view sorted on it puts 2 before 10.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to this assembly. The base constructor sets TableName, and
    ''' InitClass runs at once. So every instance, including those returned by CreateInstance,
    ''' starts with all fourteen columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("GpcodeTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These read-only properties return the cached field and never search Columns. Each one
    ''' reflects whatever InitClass or the last InitVars stored.
    ''' </summary>
    Friend ReadOnly Property Gpcode_idColumn() As DataColumn
        Get
            Return Me.m_Gpcode_idColumn
        End Get
    End Property

    Friend ReadOnly Property Gpcode_nameColumn() As DataColumn
        Get
            Return Me.m_Gpcode_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Category_idColumn() As DataColumn
        Get
            Return Me.m_Category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_item1Column() As DataColumn
        Get
            Return Me.m_Ex_item1Column
        End Get
    End Property

    Friend ReadOnly Property Ex_item2Column() As DataColumn
        Get
            Return Me.m_Ex_item2Column
        End Get
    End Property

    Friend ReadOnly Property Ex_item3Column() As DataColumn
        Get
            Return Me.m_Ex_item3Column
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
    ''' Rows.Add raises an exception if the row already belongs to this table or another one, so
    ''' build a fresh row with NewGpcodeRow for each insert.
    ''' </summary>
    Public Sub AddGpcodeRow(ByVal row As GpcodeRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema, without rows, into an instance from CreateInstance.
    ''' InitVars then reads every field again by name from the clone's own Columns. That way the
    ''' typed properties point at columns the clone actually holds, not at objects from its
    ''' constructor.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As GpcodeTable = CType(MyBase.Clone, GpcodeTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this exact type lets base-class copying produce a GpcodeTable, which is what makes
    ''' the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New GpcodeTable()
    End Function

    ''' <summary>
    ''' Each lookup must use the same name string that InitClass gave the column. If a name changes
    ''' in only one place, the field becomes Nothing, and so does its property.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Gpcode_idColumn = Me.Columns("Gpcode_id")
        Me.m_Gpcode_nameColumn = Me.Columns("Gpcode_name")
        Me.m_Category_idColumn = Me.Columns("Category_id")
        Me.m_Ex_item1Column = Me.Columns("Ex_item1")
        Me.m_Ex_item2Column = Me.Columns("Ex_item2")
        Me.m_Ex_item3Column = Me.Columns("Ex_item3")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Adds fixes ordinals: 0 is Gpcode_id and 13 is Data_state. No column sets
    ''' AllowDBNull, Unique or a primary key, so any field may be DBNull and Gpcode_id may repeat.
    ''' Running this twice would add duplicate names and throw.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Gpcode_idColumn = New DataColumn("Gpcode_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gpcode_idColumn)
        Me.m_Gpcode_nameColumn = New DataColumn("Gpcode_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gpcode_nameColumn)
        Me.m_Category_idColumn = New DataColumn("Category_id", GetType(Global.FENDAZA.Common.Enums.GPCodeCategory), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Category_idColumn)
        Me.m_Ex_item1Column = New DataColumn("Ex_item1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_item1Column)
        Me.m_Ex_item2Column = New DataColumn("Ex_item2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_item2Column)
        Me.m_Ex_item3Column = New DataColumn("Ex_item3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_item3Column)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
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
        ' Data_state is enum-typed, like Category_id.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so this cast always succeeds. The row starts with
    ''' every field DBNull and stays detached until AddGpcodeRow attaches it.
    ''' </summary>
    Public Function NewGpcodeRow() As GpcodeRow
        Return CType(Me.NewRow, GpcodeRow)
    End Function

    ''' <summary>
    ''' The base class calls this whenever it creates a row, NewRow included, so every row the table
    ''' holds is a GpcodeRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New GpcodeRow(builder)
    End Function

    ''' <summary>
    ''' This tells the base class which row type to use when it allocates row arrays, matching what
    ''' NewRowFromBuilder builds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(GpcodeRow)
    End Function
End Class
End Namespace
