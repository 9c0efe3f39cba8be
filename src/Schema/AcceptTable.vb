Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them, so breakpoints inside them
''' are the only way to stop there.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AcceptTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column of this table. InitClass creates them on construction, and
    ''' InitVars re-finds them by name on a clone. The name strings in both methods must stay
    ''' identical.
    ''' </summary>
    Private m_Accept_idColumn As DataColumn
    Private m_Accept_timeColumn As DataColumn
    Private m_Accept_seqColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Current_status_idColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Insurance_combi_idColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The table is named "AcceptTable" and gets all of its columns at once through InitClass. A
    ''' new instance is therefore never without its schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("AcceptTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns the cached field without looking it up. After InitVars on a table that
    ''' lacks the named column, the field is Nothing, because DataColumnCollection returns Nothing
    ''' for an unknown name.
    ''' </summary>
    Friend ReadOnly Property Accept_idColumn() As DataColumn
        Get
            Return Me.m_Accept_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_timeColumn() As DataColumn
        Get
            Return Me.m_Accept_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_seqColumn() As DataColumn
        Get
            Return Me.m_Accept_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Current_status_idColumn() As DataColumn
        Get
            Return Me.m_Current_status_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return Me.m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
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
    ''' The row should come from NewAcceptRow on this same table. DataRowCollection.Add throws when
    ''' given a row that already belongs to another table.
    ''' </summary>
    Public Sub AddAcceptRow(ByVal row As AcceptRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The cast holds because DataTable.Clone builds its copy through CreateInstance, which
        ' returns an AcceptTable.
        Dim cln As AcceptTable = CType(MyBase.Clone, AcceptTable)
        ' Without this step the copy's column fields would not be refreshed from its own Columns
        ' collection by name, and the accessors could return columns that are not in the copy's
        ' collection.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New AcceptTable()
    End Function

    ''' <summary>
    ''' Lookups go by column name, not position. A name typed differently here than in InitClass
    ''' leaves that field Nothing without raising any error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Accept_idColumn = Me.Columns("Accept_id")
        Me.m_Accept_timeColumn = Me.Columns("Accept_time")
        Me.m_Accept_seqColumn = Me.Columns("Accept_seq")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Current_status_idColumn = Me.Columns("Current_status_id")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Adds fixes the column ordinals: Accept_id is 0 and Data_state is 13, for 14
    ''' columns in all. Each column has no expression and uses MappingType.Element, so XML output
    ''' writes each one as a child element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Accept_idColumn = New DataColumn("Accept_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_idColumn)
        Me.m_Accept_timeColumn = New DataColumn("Accept_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_timeColumn)
        Me.m_Accept_seqColumn = New DataColumn("Accept_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_seqColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Current_status_idColumn = New DataColumn("Current_status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Current_status_idColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_combi_idColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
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
        ' Base_id through Data_state carry the same names and types as the ModelBase properties,
        ' and Data_state uses the same enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewAcceptRow() As AcceptRow
        ' NewRow builds the row through NewRowFromBuilder, so this cast cannot fail. The row stays
        ' detached until it is passed to AddAcceptRow.
        Return CType(Me.NewRow, AcceptRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this for every row it creates, which makes each row in this table an
        ' AcceptRow.
        Return New AcceptRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Reports the same row type that NewRowFromBuilder creates. The two must change together.
        Return GetType(AcceptRow)
    End Function
End Class
End Namespace
