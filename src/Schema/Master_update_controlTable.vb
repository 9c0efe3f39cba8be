Namespace Schema
''' <summary>
''' Typed DataTable of eleven columns: an Integer id, an UpdateMasterKbn enum column, a file name,
''' Start_date, a Boolean Update_flag, a String Henkou_kbn, and the shared audit and Data_state
''' columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Master_update_controlTable
    Inherits DataTable

    ''' <summary>
    ''' Fields keep direct references to the columns in Columns. InitClass sets them on construction
    ''' and InitVars after cloning.
    ''' </summary>
    Private m_Master_update_control_idColumn As DataColumn
    Private m_Update_master_kbnColumn As DataColumn
    Private m_File_nameColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_Update_flagColumn As DataColumn
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend constructor; the base class creates further instances through CreateInstance.
    ''' InitClass fixes the ordinals from Master_update_control_id at 0 to Data_state at 10.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Master_update_controlTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Master_update_control_idColumn() As DataColumn
        Get
            Return Me.m_Master_update_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_master_kbnColumn() As DataColumn
        Get
            Return Me.m_Update_master_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property File_nameColumn() As DataColumn
        Get
            Return Me.m_File_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_flagColumn() As DataColumn
        Get
            Return Me.m_Update_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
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
    ''' Adds a detached row; one that already belongs to a table makes DataRowCollection.Add throw.
    ''' No primary key is defined, so equal ids are accepted.
    ''' </summary>
    Public Sub AddMaster_update_controlRow(ByVal row As Master_update_controlRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the copy via CreateInstance and copies the schema but not the rows.
    ''' InitVars then rebinds the eleven fields to the copy's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Master_update_controlTable = CType(MyBase.Clone, Master_update_controlTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this exact type keeps clones typed, with Master_update_controlRow as their row
    ''' class.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Master_update_controlTable()
    End Function

    ''' <summary>
    ''' Lookups by name must match InitClass exactly; a missing name leaves that field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Master_update_control_idColumn = Me.Columns("Master_update_control_id")
        Me.m_Update_master_kbnColumn = Me.Columns("Update_master_kbn")
        Me.m_File_nameColumn = Me.Columns("File_name")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_Update_flagColumn = Me.Columns("Update_flag")
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Each column stores plain values (no expression) and maps to an XML element. AllowDBNull
    ''' stays at its default, so any column may be DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Master_update_control_idColumn = New DataColumn("Master_update_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_update_control_idColumn)
        ' This column is typed with the UpdateMasterKbn enum from EnumsReceipt, not with
        ' DataState, so it holds values of a different enum from Data_state.
        Me.m_Update_master_kbnColumn = New DataColumn("Update_master_kbn", GetType(Global.FENDAZA.Common.EnumsReceipt.UpdateMasterKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_master_kbnColumn)
        Me.m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_nameColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        ' Update_flag is Boolean and can also be DBNull, so readers should expect three states.
        Me.m_Update_flagColumn = New DataColumn("Update_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_flagColumn)
        ' Henkou_kbn is a String column, unlike Update_master_kbn, which is enum-typed.
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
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
    ''' The cast matches because NewRow creates rows through NewRowFromBuilder. The row is not part
    ''' of Rows until AddMaster_update_controlRow.
    ''' </summary>
    Public Function NewMaster_update_controlRow() As Master_update_controlRow
        Return CType(Me.NewRow, Master_update_controlRow)
    End Function

    ''' <summary>
    ''' Every row the table builds comes from here, so each one is a Master_update_controlRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Master_update_controlRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base class allocate arrays of this row type, for example for Select, so they can be
    ''' cast to Master_update_controlRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Master_update_controlRow)
    End Function
End Class
End Namespace
