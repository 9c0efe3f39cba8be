Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over these members rather than into them while
''' stepping through calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Push_controlTable
    Inherits DataTable

    ''' <summary>
    ''' These fields are filled by InitClass on construction and refreshed by InitVars after Clone.
    ''' Everything that reads a column through the accessors depends on one of those two calls
    ''' having run on this instance.
    ''' </summary>
    Private m_Push_control_idColumn As DataColumn
    Private m_SubjectColumn As DataColumn
    Private m_BodyColumn As DataColumn
    Private m_Send_dateColumn As DataColumn
    Private m_Pconnect_msg_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The name passed to the base constructor becomes TableName. It must not clash with another
    ''' table's name in the same DataSet, and it is also the element name used when the table is
    ''' written as XML.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Push_controlTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Push_control_idColumn() As DataColumn
        Get
            Return Me.m_Push_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property SubjectColumn() As DataColumn
        Get
            Return Me.m_SubjectColumn
        End Get
    End Property

    Friend ReadOnly Property BodyColumn() As DataColumn
        Get
            Return Me.m_BodyColumn
        End Get
    End Property

    Friend ReadOnly Property Send_dateColumn() As DataColumn
        Get
            Return Me.m_Send_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Pconnect_msg_idColumn() As DataColumn
        Get
            Return Me.m_Pconnect_msg_idColumn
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
    ''' The row must come from NewPush_controlRow on this table and must not already be attached.
    ''' Otherwise Rows.Add throws, and nothing is added.
    ''' </summary>
    Public Sub AddPush_controlRow(ByVal row As Push_controlRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance and rebuilds its columns, so the
    ''' fields the copy's constructor set no longer refer to the copy's own columns. InitVars
    ''' re-reads them from the copy's Columns by name; without that call, accessors on the clone
    ''' would return columns of another table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Push_controlTable = CType(MyBase.Clone, Push_controlTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this type here is what lets the cast in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Push_controlTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact name given in InitClass. A misspelled name gives Nothing rather
    ''' than an exception, so a mismatch only shows later as a null column.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Push_control_idColumn = Me.Columns("Push_control_id")
        Me.m_SubjectColumn = Me.Columns("Subject")
        Me.m_BodyColumn = Me.Columns("Body")
        Me.m_Send_dateColumn = Me.Columns("Send_date")
        Me.m_Pconnect_msg_idColumn = Me.Columns("Pconnect_msg_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Eleven columns are added in this order, which fixes their ordinals. No key, unique
    ''' constraint or AllowDBNull setting is applied, so duplicate Push_control_id values and DBNull
    ''' in any column are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Push_control_idColumn = New DataColumn("Push_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Push_control_idColumn)
        ' Subject and Body are plain String columns. With MaxLength left at its default, no length
        ' limit is imposed, and any limit must be enforced wherever rows are filled or saved.
        Me.m_SubjectColumn = New DataColumn("Subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SubjectColumn)
        Me.m_BodyColumn = New DataColumn("Body", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BodyColumn)
        ' Send_date is a Date column, so its values compare and sort by time. This differs from
        ' the text-typed dates found in some other tables of this schema.
        Me.m_Send_dateColumn = New DataColumn("Send_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_dateColumn)
        Me.m_Pconnect_msg_idColumn = New DataColumn("Pconnect_msg_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pconnect_msg_idColumn)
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
    ''' Rows come back detached with every column DBNull, and they need AddPush_controlRow before
    ''' they count as part of the table.
    ''' </summary>
    Public Function NewPush_controlRow() As Push_controlRow
        Return CType(Me.NewRow, Push_controlRow)
    End Function

    ''' <summary>
    ''' Called by the base class for every row it creates, so all rows of this table are
    ''' Push_controlRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Push_controlRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the typed row class for the arrays it allocates, so Select and similar
    ''' calls return Push_controlRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Push_controlRow)
    End Function
End Class
End Namespace
