' Typed row for the Master_update_control table, exposing an integer id, an UpdateMasterKbn value
' from the receipt enums, a file name, a start date, an update flag, a Henkou_kbn string and audit
' columns. The constructor caches the owning Master_update_controlTable; properties,
' Is...ColumnNull checks and Set...ColumnNull methods all reach the base DataRow indexer through
' that table's column objects. Getters convert with CType and fail on DBNull, so callers pair each
' read with its Is...ColumnNull guard, and store DBNull only through the Set...ColumnNull methods.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Diagnostics
Imports FENDAZA.Schema.DataSchema
Imports FENDAZA.Common.EnumsReceipt

Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Master_update_controlRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once from Me.Table in the constructor and read by every accessor to find the column
        ''' object to index with.
        ''' </summary>
        Private m_Master_update_controlTable As Master_update_controlTable

        ''' <summary>
        ''' Requires a DataRowBuilder, so rows are created by the owning table's row-creation path
        ''' rather than constructed by callers.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Fails with InvalidCastException if the builder's table is not a
            ' Master_update_controlTable, so this row type belongs only to that table.
            Me.m_Master_update_controlTable = CType(Me.Table, Master_update_controlTable)
        End Sub

        ''' <summary>
        ''' Converts the stored value to Integer; DBNull throws, so check
        ''' IsMaster_update_control_idColumnNull on rows whose id has not been filled in yet.
        ''' </summary>
        Public Property Master_update_control_id() As Integer
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Master_update_control_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Master_update_controlTable.Master_update_control_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' UpdateMasterKbn comes from the receipt enum namespace imported above, not from
        ''' Common.Enums; the value is cast and stored as given with no check that it names a
        ''' member.
        ''' </summary>
        Public Property Update_master_kbn() As UpdateMasterKbn
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Update_master_kbnColumn), UpdateMasterKbn)
            End Get
            Set(ByVal Value As UpdateMasterKbn)
                Me(Me.m_Master_update_controlTable.Update_master_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CType of DBNull to String throws InvalidCastException rather than returning Nothing or
        ''' an empty string, so IsFile_nameColumnNull must be checked before reading.
        ''' </summary>
        Public Property File_name() As String
            Get
                Return CType(Me(Me.m_Master_update_controlTable.File_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Master_update_controlTable.File_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Date conversion with the same DBNull rule; the setter stores the given Date unchanged.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Start_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Master_update_controlTable.Start_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Boolean conversion: a DBNull Update_flag is neither True nor False here and throws on
        ''' read, so test IsUpdate_flagColumnNull first.
        ''' </summary>
        Public Property Update_flag() As Boolean
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Update_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_Master_update_controlTable.Update_flagColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a plain String with no enum mapping, so any text is accepted by the setter;
        ''' DBNull still makes the getter throw.
        ''' </summary>
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Henkou_kbnColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Master_update_controlTable.Henkou_kbnColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Master_update_controlTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Master_update_controlTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Master_update_controlTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Master_update_controlTable.Update_user_idColumn) = Value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Master_update_controlTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(Me.m_Master_update_controlTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function reports whether its column's current value is DBNull and
        ''' leaves the row unchanged.
        ''' </summary>
        Public Function IsMaster_update_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Master_update_control_idColumn)
        End Function

        Public Function IsUpdate_master_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Update_master_kbnColumn)
        End Function

        ''' <summary>
        ''' Returns True for DBNull only; an empty string stored in File_name counts as not null.
        ''' </summary>
        Public Function IsFile_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.File_nameColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Start_dateColumn)
        End Function

        Public Function IsUpdate_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Update_flagColumn)
        End Function

        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Henkou_kbnColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Master_update_controlTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method stores DBNull.Value through the indexer; if the column
        ''' disallows DBNull the row rejects the write with an exception.
        ''' </summary>
        Public Sub SetMaster_update_control_idColumnNull()
            Me(Me.m_Master_update_controlTable.Master_update_control_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_master_kbnColumnNull()
            Me(Me.m_Master_update_controlTable.Update_master_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing File_name this way is the only path to a null file name, since the property
        ''' setter stores whatever String it is given.
        ''' </summary>
        Public Sub SetFile_nameColumnNull()
            Me(Me.m_Master_update_controlTable.File_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Master_update_controlTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_flagColumnNull()
            Me(Me.m_Master_update_controlTable.Update_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Master_update_controlTable.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Master_update_controlTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Master_update_controlTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Master_update_controlTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Master_update_controlTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call IsData_stateColumnNull returns True and the Data_state getter throws
        ''' until a DataState value is assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Master_update_controlTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
