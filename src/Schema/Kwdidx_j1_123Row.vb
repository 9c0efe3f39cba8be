' Typed row exposing Kwd_wrd_code, Bun_no, Base_id, the create/update audit columns and Data_state
' as properties over the owning table's column objects. The constructor caches the typed table,
' and every accessor, null test and null setter indexes the row through it. Getters convert with
' CType and throw on DBNull, so the Is...ColumnNull test has to come before a read of any column
' that may be empty.
Namespace Schema

#Region "Kwdidx_j1_123Row"
    ''' <summary>
    ''' The debugger steps over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Kwdidx_j1_123Row
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed table reference set once in the constructor and read by every member; it is never
        ''' reassigned.
        ''' </summary>
        Private m_Kwdidx_j1_123Table As Kwdidx_j1_123Table

        ''' <summary>
        ''' Only code in this assembly can call this, normally the table's row factory. The cast
        ''' throws InvalidCastException when the builder comes from a table that is not a
        ''' Kwdidx_j1_123Table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Kwdidx_j1_123Table = CType(Me.Table, Kwdidx_j1_123Table)
        End Sub


        ''' <summary>
        ''' Reading a DBNull cell throws InvalidCastException rather than returning Nothing. Writing
        ''' goes through the row indexer, so column-change events fire and an attached row's
        ''' RowState moves from Unchanged to Modified.
        ''' </summary>
        Public Property Kwd_wrd_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Kwd_wrd_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_j1_123Table.Kwd_wrd_codeColumn) = Value
            End Set
        End Property

        Public Property Bun_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Bun_noColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_j1_123Table.Bun_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' VB runtime conversion narrows other numeric boxes: a stored Short 7 reads as 7, and a
        ''' value past Int32.MaxValue throws OverflowException.
        ''' </summary>
        Public Property Base_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Base_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_j1_123Table.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As System.DateTime
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Create_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_Kwdidx_j1_123Table.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Create_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_j1_123Table.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As System.DateTime
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Update_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_Kwdidx_j1_123Table.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_j1_123Table.Update_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_j1_123Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The number is converted to the enum without validation, so an undefined stored value
        ''' such as 99 comes back as an enum holding 99. A DBNull cell makes CInt throw.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_Kwdidx_j1_123Table.Data_stateColumn)), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Kwdidx_j1_123Table.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' True only for DBNull; call this before Kwd_wrd_code's getter whenever the cell may be
        ''' empty.
        ''' </summary>
        Public Function IsKwd_wrd_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Kwd_wrd_codeColumn)
        End Function

        Public Function IsBun_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Bun_noColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_j1_123Table.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Clears the cell with DBNull.Value. A column declared non-nullable rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetKwd_wrd_codeColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Kwd_wrd_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBun_noColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Bun_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Once cleared, Data_state cannot be read until it is set again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Kwdidx_j1_123Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
#End Region
End Namespace
