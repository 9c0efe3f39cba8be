Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members, so breakpoints inside it
''' are skipped while stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Expression_groupTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the nine DataColumn objects. InitClass sets them on construction and
    ''' InitVars resets them on clones, and the Friend properties return them as they are.
    ''' </summary>
    Private m_Group_idColumn As DataColumn
    Private m_Group_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base gets the fixed table name, and InitClass builds the nine columns immediately, so an
    ''' instance never lacks its schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Expression_groupTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Group_idColumn() As DataColumn
        Get
            Return Me.m_Group_idColumn
        End Get
    End Property

    Friend ReadOnly Property Group_nameColumn() As DataColumn
        Get
            Return Me.m_Group_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' Only a row from NewExpression_groupRow on this same instance can be added. Rows.Add throws
    ''' if the row is already in a table or came from another one. Group_id is not a key, so
    ''' duplicates are accepted.
    ''' </summary>
    Public Sub AddExpression_groupRow(ByVal row As Expression_groupRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the column structure without rows into an instance made by
    ''' CreateInstance. InitVars then makes the cached fields refer to the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Expression_groupTable = CType(MyBase.Clone, Expression_groupTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning Expression_groupTable keeps the type of base-created copies, so the cast in Clone
    ''' holds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Expression_groupTable()
    End Function

    ''' <summary>
    ''' The names must match those in InitClass exactly. A name not found gives Nothing, and the
    ''' matching property on a clone would then return Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Group_idColumn = Me.Columns("Group_id")
        Me.m_Group_nameColumn = Me.Columns("Group_name")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinals follow the Add sequence, from Group_id at 0 to Data_state at 8. No nullability
    ''' rule, default value or key is set, so a new row holds DBNull in every column until assigned.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Group_idColumn = New DataColumn("Group_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Group_idColumn)
        Me.m_Group_nameColumn = New DataColumn("Group_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Group_nameColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
    ''' NewRow goes through NewRowFromBuilder, so the result is already an Expression_groupRow and
    ''' the cast cannot fail. The row stays detached until added.
    ''' </summary>
    Public Function NewExpression_groupRow() As Expression_groupRow
        Return CType(Me.NewRow, Expression_groupRow)
    End Function

    ''' <summary>
    ''' Called by the base for each new row. It must return the typed row for
    ''' NewExpression_groupRow's cast to succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Expression_groupRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class the typed row class it uses when allocating row arrays for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Expression_groupRow)
    End Function
End Class
End Namespace
