' Exposes the columns of one RcpidxTable row as typed properties over the underlying DataRow. Six
' Ri_ columns are text, and base id, creator, updater, dates and data state follow the same
' pattern as the other row classes. Reads cast the boxed value directly, so each is paired with an
' IsXColumnNull guard to call first. Writes go through the row indexer, and SetXColumnNull stores
' DBNull. The table reference captured at construction supplies every DataColumn used.
Option Strict On

Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' Marked so the debugger steps over the accessor bodies when stepping through calling code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class RcpidxRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached typed table. Indexing by its DataColumn objects avoids a name lookup on every
        ''' access, and renaming a column in the table class changes what each property reaches.
        ''' </summary>
        Private m_RcpidxTable As RcpidxTable

        ''' <summary>
        ''' Reached only through the table's row-building path, because callers outside it have no
        ''' DataRowBuilder to pass.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' If the row's table is not an RcpidxTable, this cast throws InvalidCastException
            ' during row creation.
            Me.m_RcpidxTable = CType(Me.Table, RcpidxTable)
        End Sub

        Public Property Ri_own_bunsho() As String
            Get
                ' No null check before the cast, so DBNull in this column throws
                ' InvalidCastException rather than returning Nothing.
                Return CType(Me(Me.m_RcpidxTable.Ri_own_bunshoColumn), String)
            End Get
            Set(ByVal value As String)
                ' The assignment is checked against the column's own settings, such as allowed
                ' length or nullability, and an attached Unchanged row becomes Modified.
                Me(Me.m_RcpidxTable.Ri_own_bunshoColumn) = value
            End Set
        End Property

        Public Property Ri_bun_cnt() As String
            Get
                ' Held and returned as String, so the value is not parsed; for example, a stored
                ' "03" comes back as "03", not 3, and any arithmetic needs the caller to convert
                ' it.
                Return CType(Me(Me.m_RcpidxTable.Ri_bun_cntColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_RcpidxTable.Ri_bun_cntColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Like Ri_bun_cnt, this is a text column with no numeric conversion, and DBNull makes the
        ''' read throw.
        ''' </summary>
        Public Property Ri_setu_cnt() As String
            Get
                Return CType(Me(Me.m_RcpidxTable.Ri_setu_cntColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_RcpidxTable.Ri_setu_cntColumn) = value
            End Set
        End Property

        Public Property Ri_prm_code() As String
            Get
                Return CType(Me(Me.m_RcpidxTable.Ri_prm_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_RcpidxTable.Ri_prm_codeColumn) = value
            End Set
        End Property

        Public Property Ri_oya_code() As String
            Get
                Return CType(Me(Me.m_RcpidxTable.Ri_oya_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_RcpidxTable.Ri_oya_codeColumn) = value
            End Set
        End Property

        Public Property Ri_grp_code() As String
            Get
                Return CType(Me(Me.m_RcpidxTable.Ri_grp_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_RcpidxTable.Ri_grp_codeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                ' Base_id is the only integer among the non-audit columns here; a DBNull value
                ' makes this cast fail.
                Return CType(Me(Me.m_RcpidxTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RcpidxTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' The stored Date is returned as held, with no adjustment in this getter.
                Return CType(Me(Me.m_RcpidxTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_RcpidxTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_RcpidxTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RcpidxTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_RcpidxTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_RcpidxTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_RcpidxTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RcpidxTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' Converts the stored number to DataState without checking that it is a defined
                ' member, so an unexpected integer passes through.
                Return CType(Me(Me.m_RcpidxTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                Me(Me.m_RcpidxTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsRi_own_bunshoColumnNull() As Boolean
            ' Returns True for DBNull. Call it before Ri_own_bunsho, whose getter throws in that
            ' case.
            Return Me.IsNull(Me.m_RcpidxTable.Ri_own_bunshoColumn)
        End Function

        Public Function IsRi_bun_cntColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Ri_bun_cntColumn)
        End Function

        Public Function IsRi_setu_cntColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Ri_setu_cntColumn)
        End Function

        Public Function IsRi_prm_codeColumnNull() As Boolean
            ' The text code columns have no defaults set in this class, so a new row may report
            ' True here until a value is written.
            Return Me.IsNull(Me.m_RcpidxTable.Ri_prm_codeColumn)
        End Function

        Public Function IsRi_oya_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Ri_oya_codeColumn)
        End Function

        Public Function IsRi_grp_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Ri_grp_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RcpidxTable.Data_stateColumn)
        End Function

        Public Sub SetRi_own_bunshoColumnNull()
            ' Stores DBNull, so a later Ri_own_bunsho read throws until a value is written again.
            Me(Me.m_RcpidxTable.Ri_own_bunshoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRi_bun_cntColumnNull()
            Me(Me.m_RcpidxTable.Ri_bun_cntColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRi_setu_cntColumnNull()
            Me(Me.m_RcpidxTable.Ri_setu_cntColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRi_prm_codeColumnNull()
            Me(Me.m_RcpidxTable.Ri_prm_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRi_oya_codeColumnNull()
            Me(Me.m_RcpidxTable.Ri_oya_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRi_grp_codeColumnNull()
            Me(Me.m_RcpidxTable.Ri_grp_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_RcpidxTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_RcpidxTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_RcpidxTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_RcpidxTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_RcpidxTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Like the other SetXColumnNull methods, it uses the row indexer and throws if the
            ' column does not accept nulls.
            Me(Me.m_RcpidxTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
