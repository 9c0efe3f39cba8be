Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them when stepping through callers.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Push_listTable
    Inherits DataTable

    ''' <summary>
    ''' InitClass assigns these fields on construction and InitVars reassigns them after Clone. The
    ''' Friend accessors expose them only inside this assembly.
    ''' </summary>
    Private m_Push_list_idColumn As DataColumn
    Private m_Push_control_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Ex_patient_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor gives the table the name Push_listTable and runs InitClass, so each instance
    ''' begins with ten columns and no rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Push_listTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Push_list_idColumn() As DataColumn
        Get
            Return Me.m_Push_list_idColumn
        End Get
    End Property

    Friend ReadOnly Property Push_control_idColumn() As DataColumn
        Get
            Return Me.m_Push_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_patient_idColumn() As DataColumn
        Get
            Return Me.m_Ex_patient_idColumn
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
    ''' Rows.Add throws if the row is already attached to a table or breaks a constraint. A row made
    ''' by NewPush_listRow only joins the table through this call.
    ''' </summary>
    Public Sub AddPush_listRow(ByVal row As Push_listRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base Clone, the copy's columns are not the objects its constructor stored.
    ''' InitVars therefore reloads every field from the copy's own Columns before the clone is
    ''' handed back.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Push_listTable = CType(MyBase.Clone, Push_listTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class to create the empty instance behind Clone, keeping the copy typed as
    ''' Push_listTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Push_listTable()
    End Function

    ''' <summary>
    ''' Name lookups here return Nothing when a name has no column. Renaming a column in InitClass
    ''' without changing the matching string here leaves that field null after every Clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Push_list_idColumn = Me.Columns("Push_list_id")
        Me.m_Push_control_idColumn = Me.Columns("Push_control_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Ex_patient_idColumn = Me.Columns("Ex_patient_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ten columns are added in this order, which sets their ordinals. No DataRelation or
    ''' constraint is created, so nothing in this table checks that a Push_control_id value matches
    ''' a row in Push_controlTable.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Push_list_idColumn = New DataColumn("Push_list_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Push_list_idColumn)
        Me.m_Push_control_idColumn = New DataColumn("Push_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Push_control_idColumn)
        ' Patient_id is Integer and Ex_patient_id below is String, so the two are stored
        ' differently. For example, "007" keeps its leading zeros in Ex_patient_id, but the same
        ' digits stored in Patient_id would be 7.
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Ex_patient_idColumn = New DataColumn("Ex_patient_id", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_patient_idColumn)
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
        ' The DataState enum type means values are held as that enum, and DBNull is still allowed
        ' because AllowDBNull is left at its default.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow routes through NewRowFromBuilder, so the cast always holds; the row stays
    ''' detached until AddPush_listRow.
    ''' </summary>
    Public Function NewPush_listRow() As Push_listRow
        Return CType(Me.NewRow, Push_listRow)
    End Function

    ''' <summary>
    ''' Each row the base class creates for this table is built here as a Push_listRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Push_listRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base class allocate typed arrays when it returns rows, as Select does.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Push_listRow)
    End Function
End Class
End Namespace
