Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Accept_statusTable
    Inherits DataTable

    ''' <summary>
    ''' Twelve cached columns at ordinals 0 to 11. The last eight, Seq through Data_state, have the
    ''' same names and types as the last eight columns of Accept_layoutTable.
    ''' </summary>
    Private m_Accept_status_idColumn As DataColumn
    Private m_Accept_status_nameColumn As DataColumn
    ''' <summary>
    ''' Back_color holds Int32 values only, so a value of any other type must be converted before it
    ''' is assigned.
    ''' </summary>
    Private m_Back_colorColumn As DataColumn
    ''' <summary>
    ''' Delete_flag is a Boolean column that may also be DBNull. The table keeps rows whatever this
    ''' value is, because nothing here filters on it.
    ''' </summary>
    Private m_Delete_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only callers in this assembly can construct the table. All twelve columns and their cached
    ''' fields exist as soon as the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Accept_statusTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Accept_status_idColumn() As DataColumn
        Get
            Return Me.m_Accept_status_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_status_nameColumn() As DataColumn
        Get
            Return Me.m_Accept_status_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Back_colorColumn() As DataColumn
        Get
            Return Me.m_Back_colorColumn
        End Get
    End Property

    Friend ReadOnly Property Delete_flagColumn() As DataColumn
        Get
            Return Me.m_Delete_flagColumn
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
    ''' Rows.Add rejects a row that already belongs to a table. Nothing in this class enforces
    ''' unique Accept_status_id values.
    ''' </summary>
    Public Sub AddAccept_statusRow(ByVal row As Accept_statusRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone rebuilds the copy's columns, so only the InitVars call on the next line
        ' makes the copy's accessors return the copy's own columns.
        Dim cln As Accept_statusTable = CType(MyBase.Clone, Accept_statusTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Accept_statusTable()
    End Function

    ''' <summary>
    ''' Re-binds the fields by name. Each string must match a name added in InitClass, or that field
    ''' is left as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Accept_status_idColumn = Me.Columns("Accept_status_id")
        Me.m_Accept_status_nameColumn = Me.Columns("Accept_status_name")
        Me.m_Back_colorColumn = Me.Columns("Back_color")
        Me.m_Delete_flagColumn = Me.Columns("Delete_flag")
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
    ''' The order of Add calls sets the ordinals: Accept_status_id 0, Accept_status_name 1,
    ''' Back_color 2, Delete_flag 3, Seq 4, through Data_state 11.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Accept_status_idColumn = New DataColumn("Accept_status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_status_idColumn)
        Me.m_Accept_status_nameColumn = New DataColumn("Accept_status_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_status_nameColumn)
        Me.m_Back_colorColumn = New DataColumn("Back_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Back_colorColumn)
        Me.m_Delete_flagColumn = New DataColumn("Delete_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Delete_flagColumn)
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
        ' Data_state, ordinal 11, has the DataState enum as its type, like the matching column in
        ' Accept_layoutTable.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row with DBNull in each column. Call AddAccept_statusRow to put it in
    ''' Rows.
    ''' </summary>
    Public Function NewAccept_statusRow() As Accept_statusRow
        Return CType(Me.NewRow, Accept_statusRow)
    End Function

    ''' <summary>
    ''' Every row this table creates is built here as an Accept_statusRow, which is why the cast in
    ''' NewAccept_statusRow holds.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Accept_statusRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type to create row arrays, such as Select results, as
    ''' Accept_statusRow arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Accept_statusRow)
    End Function
End Class
End Namespace
