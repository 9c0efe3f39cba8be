' Typed row whose properties map Kwd_wrd_code, Kwd_prm_code, Kwd_bunsho_no, Base_id, the audit
' columns and Data_state onto the owning table's column objects. Construction caches the typed
' table, and all later reads, writes, null tests and null setters go through that cached
' reference. Values come back through CType, so an empty cell raises an exception on read. The
' Is...ColumnNull pair of each property tells whether it can be read, and the Set...ColumnNull
' pair is how a cell is emptied.
Namespace Schema

#Region "Kwdidx_l1_17Row"
    ''' <summary>
    ''' The debugger skips stepping into these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Kwdidx_l1_17Row
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once from Me.Table and shared by every member; the accessors assume it is already
        ''' assigned.
        ''' </summary>
        Private m_Kwdidx_l1_17Table As Kwdidx_l1_17Table

        ''' <summary>
        ''' Rows are created by code in this assembly only. The CType throws InvalidCastException
        ''' unless the builder's table is a Kwdidx_l1_17Table, which guarantees the column lookups
        ''' below resolve against the right table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Kwdidx_l1_17Table = CType(Me.Table, Kwdidx_l1_17Table)
        End Sub


        ''' <summary>
        ''' A DBNull cell makes this getter throw InvalidCastException. Assigning through the
        ''' indexer raises the table's column-change events and marks an attached, unchanged row as
        ''' Modified.
        ''' </summary>
        Public Property Kwd_wrd_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Kwd_wrd_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_17Table.Kwd_wrd_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same contract as Kwd_wrd_code: test IsKwd_prm_codeColumnNull before reading if the value
        ''' may be missing.
        ''' </summary>
        Public Property Kwd_prm_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Kwd_prm_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_17Table.Kwd_prm_codeColumn) = Value
            End Set
        End Property

        Public Property Kwd_bunsho_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Kwd_bunsho_noColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_17Table.Kwd_bunsho_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Runtime conversion accepts any numeric box within range: a stored Decimal 12 reads as
        ''' 12, while an out-of-range value throws OverflowException.
        ''' </summary>
        Public Property Base_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Base_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_l1_17Table.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The DateTime getter does not fall back to a default date when the cell is empty; it
        ''' throws instead.
        ''' </summary>
        Public Property Create_date() As System.DateTime
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Create_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_Kwdidx_l1_17Table.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Create_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_l1_17Table.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As System.DateTime
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Update_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_Kwdidx_l1_17Table.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_l1_17Table.Update_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_l1_17Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The two-step conversion, CInt then enum cast, accepts any integer. For example, a stored
        ''' 3 becomes the member valued 3, and a stored 99 becomes an enum holding 99 without error.
        ''' A DBNull cell throws inside CInt.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_Kwdidx_l1_17Table.Data_stateColumn)), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Kwdidx_l1_17Table.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only for DBNull, and is the check to make before calling the Kwd_wrd_code
        ''' getter.
        ''' </summary>
        Public Function IsKwd_wrd_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Kwd_wrd_codeColumn)
        End Function

        Public Function IsKwd_prm_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Kwd_prm_codeColumn)
        End Function

        Public Function IsKwd_bunsho_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Kwd_bunsho_noColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_17Table.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull.Value. If the column forbids nulls, NoNullAllowedException is thrown.
        ''' </summary>
        Public Sub SetKwd_wrd_codeColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Kwd_wrd_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_prm_codeColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Kwd_prm_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_bunsho_noColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Kwd_bunsho_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Leaves Data_state unreadable until a new value is assigned.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Kwdidx_l1_17Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
#End Region
End Namespace
