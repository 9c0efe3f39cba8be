Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them when
''' stepping through calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_roomTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn of this table. InitClass sets the fields when a new
    ''' instance is built, and InitVars sets them again by name after Clone. Treatment_room_id,
    ''' Treatment_id, Room_id and Base_id are Integer columns.
    ''' </summary>
    Private m_Treatment_room_idColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Room_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' The two dates are DateTime, the two user ids are Integer, and Data_state holds the DataState
    ''' enum.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName to "Treatment_roomTable". InitClass then adds all nine
    ''' columns, so every instance starts with its full schema and no rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Treatment_roomTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns its cached field unchanged. It is Nothing only if InitVars found no
    ''' column with that name.
    ''' </summary>
    Friend ReadOnly Property Treatment_room_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_room_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Room_idColumn() As DataColumn
        Get
            Return Me.m_Room_idColumn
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
    ''' Rows.Add throws if row is Nothing or already belongs to a table, so each row from
    ''' NewTreatment_roomRow can be added once.
    ''' </summary>
    Public Sub AddTreatment_roomRow(ByVal row As Treatment_roomRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone gets its instance from CreateInstance and gives it this table's column schema
    ''' without rows. InitVars then rebinds the copy's fields by name, so its accessors return
    ''' columns held in its own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Treatment_roomTable = CType(MyBase.Clone, Treatment_roomTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this type instead of a plain DataTable is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Treatment_roomTable()
    End Function

    ''' <summary>
    ''' Names here must match those in InitClass exactly. The lookup by name returns Nothing for an
    ''' unknown name rather than throwing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatment_room_idColumn = Me.Columns("Treatment_room_id")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Room_idColumn = Me.Columns("Room_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order fixes the ordinals, from Treatment_room_id at 0 to Data_state at 8. No column
    ''' has an expression, and MappingType.Element writes each one as an XML element. Calling this
    ''' twice on one instance would throw DuplicateNameException.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatment_room_idColumn = New DataColumn("Treatment_room_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_room_idColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Room_idColumn = New DataColumn("Room_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Room_idColumn)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder below, which is why this cast holds. The row stays
    ''' detached until it is passed to AddTreatment_roomRow.
    ''' </summary>
    Public Function NewTreatment_roomRow() As Treatment_roomRow
        Return CType(Me.NewRow, Treatment_roomRow)
    End Function

    ''' <summary>
    ''' This hook makes the rows the table itself creates, including those from NewRow, instances of
    ''' Treatment_roomRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Treatment_roomRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it builds arrays of this table's rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Treatment_roomRow)
    End Function
End Class
End Namespace
