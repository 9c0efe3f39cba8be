Namespace Schema
''' <summary>
''' Debugger stepping passes over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reserve_remark_item_userTable
    Inherits DataTable

    ''' <summary>
    ''' These cached columns are filled by InitClass at construction and refilled by InitVars after
    ''' Clone. Code that reads them between those two points on a clone would get the wrong table's
    ''' columns.
    ''' </summary>
    Private m_Item_user_idColumn As DataColumn
    Private m_Item_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only this assembly can construct the table. InitClass runs before the constructor returns,
    ''' so all eleven columns exist from the start.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Reserve_remark_item_userTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field without looking anything up, so the result depends on InitClass or
    ''' InitVars having run.
    ''' </summary>
    Friend ReadOnly Property Item_user_idColumn() As DataColumn
        Get
            Return Me.m_Item_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Item_idColumn() As DataColumn
        Get
            Return Me.m_Item_idColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_idColumn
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
    ''' Rows.Add throws if the row is already attached to a table. Create the row with
    ''' NewReserve_remark_item_userRow on this same table.
    ''' </summary>
    Public Sub AddReserve_remark_item_userRow(ByVal row As Reserve_remark_item_userRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base copy holds only the schema, with no rows. InitVars is then needed so that the
    ''' clone's cached fields name its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Reserve_remark_item_userTable = CType(MyBase.Clone, Reserve_remark_item_userTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base DataTable code such as Clone calls this to get a typed instance, and that instance's
    ''' constructor runs InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Reserve_remark_item_userTable()
    End Function

    ''' <summary>
    ''' Each name must match the one used in InitClass, for example "Item_user_id". A name not found
    ''' returns Nothing, and the matching accessor would then return Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Item_user_idColumn = Me.Columns("Item_user_id")
        Me.m_Item_idColumn = Me.Columns("Item_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_idColumn = Me.Columns("Reservation_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Add order fixes the ordinals: Item_user_id is 0, Item_id is 1 and Data_state is 10. No
    ''' column is a key or unique and none forbids DBNull, so duplicate or empty values are
    ''' accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Item_user_idColumn = New DataColumn("Item_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_user_idColumn)
        Me.m_Item_idColumn = New DataColumn("Item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_idColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_idColumn)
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
        ' The column's DataType is the DataState enum, so Data_state values come back typed as
        ' that enum and not as a number.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRow builds its rows through NewRowFromBuilder. The new row stays
    ''' detached until it is added.
    ''' </summary>
    Public Function NewReserve_remark_item_userRow() As Reserve_remark_item_userRow
        Return CType(Me.NewRow, Reserve_remark_item_userRow)
    End Function

    ''' <summary>
    ''' Runs for every row the base table creates, whether made new or loaded, so each row is a
    ''' Reserve_remark_item_userRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Reserve_remark_item_userRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base the element type it uses for the row arrays it builds, such as from Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Reserve_remark_item_userRow)
    End Function
End Class
End Namespace
