Namespace Schema
''' <summary>
''' The step-through attribute makes the debugger step over every member of this table instead of
''' into it, so stepping from caller code lands back in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Buimst_v6Table
    Inherits DataTable

    ''' <summary>
    ''' Each of the nine column fields is assigned twice. InitClass sets it when the table is built,
    ''' and InitVars sets it again on a clone. The matching Friend property only returns it and
    ''' never builds anything.
    ''' </summary>
    Private m_Bui_codeColumn As DataColumn
    Private m_Bui_seqColumn As DataColumn
    Private m_Bui_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend scope means only code in this assembly can construct the table. The base call sets
    ''' TableName. InitClass has to run here so that every column exists before NewRow can build a
    ''' row.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Buimst_v6Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Friend scope keeps the column objects out of reach of code outside this assembly. The field
    ''' behind the property is set only by InitClass and InitVars.
    ''' </summary>
    Friend ReadOnly Property Bui_codeColumn() As DataColumn
        Get
            Return Me.m_Bui_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Bui_seqColumn() As DataColumn
        Get
            Return Me.m_Bui_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Bui_nameColumn() As DataColumn
        Get
            Return Me.m_Bui_nameColumn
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
    ''' Rows.Add appends the row and marks it Added. It throws if the row is already in this table
    ''' or was made by another table's NewRow, so pass only rows from NewBuimst_v6Row on this same
    ''' instance.
    ''' </summary>
    Public Sub AddBuimst_v6Row(ByVal row As Buimst_v6Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and gives it this table's structure but
    ''' no rows. InitVars then rebinds the nine fields by name, so the copy's properties return the
    ''' copy's own columns and not this table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Buimst_v6Table = CType(MyBase.Clone, Buimst_v6Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a new table of the same class, as Clone does. The result
    ''' is therefore a Buimst_v6Table whose constructor has run InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Buimst_v6Table()
    End Function

    ''' <summary>
    ''' The string indexer returns Nothing for a name it does not find. Each name here must
    ''' therefore match the one given in InitClass exactly. A mismatch leaves that property
    ''' returning Nothing on every clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Bui_codeColumn = Me.Columns("Bui_code")
        Me.m_Bui_seqColumn = Me.Columns("Bui_seq")
        Me.m_Bui_nameColumn = Me.Columns("Bui_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns get ordinals in the order they are added: Bui_code is 0, Bui_name is 2 and
    ''' Data_state is 8. No primary key, unique constraint or AllowDBNull = False is set, so
    ''' duplicate codes and DBNull values are accepted. A Nothing expression keeps each column
    ''' stored rather than computed. MappingType.Element writes each column as a child element in
    ''' XML.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Bui_codeColumn = New DataColumn("Bui_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bui_codeColumn)
        Me.m_Bui_seqColumn = New DataColumn("Bui_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bui_seqColumn)
        Me.m_Bui_nameColumn = New DataColumn("Bui_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bui_nameColumn)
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
        ' Data_state is typed as the DataState enum, not as a plain number.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, which is why this cast succeeds. The row has this table's
    ''' nine columns but stays detached, outside Rows, until it is passed to AddBuimst_v6Row.
    ''' </summary>
    Public Function NewBuimst_v6Row() As Buimst_v6Row
        Return CType(Me.NewRow, Buimst_v6Row)
    End Function

    ''' <summary>
    ''' This is the factory behind NewRow. It must build the same class that GetRowType reports, or
    ''' the casts in NewBuimst_v6Row and in row arrays fail.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Buimst_v6Row(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates row arrays, so Select returns an array whose
    ''' elements are Buimst_v6Row.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Buimst_v6Row)
    End Function
End Class
End Namespace
