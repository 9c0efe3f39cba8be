' Wraps one record of a Kwdidx_l1Table as a strongly typed row. Each property reads or writes a
' single cell through the column object that the owning table exposes, so callers work with
' String, Integer, Date and the DataState enum instead of raw Object values. Paired
' Is...ColumnNull and Set...ColumnNull methods test for and store DBNull in the same thirteen
' columns. The only state is a reference to the owning table, cached once in the constructor and
' used by every accessor, so a row must belong to a Kwdidx_l1Table before any member is called.
Namespace Schema

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them, so a
    ''' breakpoint must be set inside the class to stop in one of them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Kwdidx_l1Row
        Inherits DataRow

        ''' <summary>
        ''' The owning table in its typed form; every property and null helper looks up its
        ''' DataColumn through this field rather than by column name or index.
        ''' </summary>
        Private m_Kwdidx_l1Table As Kwdidx_l1Table

        ''' <summary>
        ''' DataRowBuilder instances are produced inside DataTable, so rows of this type come from
        ''' the table's own row-creation path rather than being built directly by outside callers.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' MyBase.New has already attached the row to its table, so Me.Table is set here; the
            ' CType throws InvalidCastException if that table is not a Kwdidx_l1Table.
            Me.m_Kwdidx_l1Table = CType(Me.Table, Kwdidx_l1Table)
        End Sub

        ''' <summary>
        ''' Each typed property follows one pattern: the getter indexes the row by the table's
        ''' DataColumn and converts the stored Object with CType, and the setter assigns through the
        ''' same indexer, so DataRow change tracking and column validation apply to every write.
        ''' </summary>
        Public Property Kwd_bunsho_no() As String
            Get
                ' No DBNull check is made before the conversion; when the cell may be empty, call
                ' IsKwd_bunsho_noColumnNull first and read this property only if it returns False.
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_bunsho_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_bunsho_noColumn) = value
            End Set
        End Property

        Public Property Kwd_kubun_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_kubun_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_kubun_codeColumn) = value
            End Set
        End Property

        Public Property Kwd_bunsetu_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_bunsetu_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_bunsetu_noColumn) = value
            End Set
        End Property

        Public Property Kwd_occurs_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_occurs_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_occurs_noColumn) = value
            End Set
        End Property

        Public Property Kwd_prm_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_prm_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_prm_codeColumn) = value
            End Set
        End Property

        Public Property Kwd_wrd_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_wrd_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_wrd_codeColumn) = value
            End Set
        End Property

        Public Property Kwd_data() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Kwd_dataColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1Table.Kwd_dataColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter casts the stored value back to Integer; the column's DataType decides what
        ''' the DataRow indexer accepts on a write.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1Table.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' DateTime and Date name the same type in Visual Basic, so this cast matches the
                ' declared property type.
                Return CType(Me(Me.m_Kwdidx_l1Table.Create_dateColumn), DateTime)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Kwdidx_l1Table.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1Table.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Update_dateColumn), DateTime)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Kwdidx_l1Table.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1Table.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the enum value in the cell and the getter casts it back, so the column
        ''' must hold a value that CType can turn into DataState.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Kwdidx_l1Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Kwdidx_l1Table.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull reports whether the cell for this column holds DBNull; these checks are
        ''' the guard to use before any getter whose column can be empty.
        ''' </summary>
        Public Function IsKwd_bunsho_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_bunsho_noColumn)
        End Function

        Public Function IsKwd_kubun_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_kubun_codeColumn)
        End Function

        Public Function IsKwd_bunsetu_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_bunsetu_noColumn)
        End Function

        Public Function IsKwd_occurs_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_occurs_noColumn)
        End Function

        Public Function IsKwd_prm_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_prm_codeColumn)
        End Function

        Public Function IsKwd_wrd_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_wrd_codeColumn)
        End Function

        Public Function IsKwd_dataColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Kwd_dataColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1Table.Data_stateColumn)
        End Function

        ''' <summary>
        ''' System.Convert.DBNull is DBNull.Value, so this empties the cell in the way
        ''' IsKwd_bunsho_noColumnNull detects; the write goes through the normal indexer and is
        ''' refused if the column does not allow DBNull.
        ''' </summary>
        Public Sub SetKwd_bunsho_noColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_bunsho_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_kubun_codeColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_kubun_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_bunsetu_noColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_bunsetu_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_occurs_noColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_occurs_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_prm_codeColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_prm_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_wrd_codeColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_wrd_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_dataColumnNull()
            Me(Me.m_Kwdidx_l1Table.Kwd_dataColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Kwdidx_l1Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Kwdidx_l1Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Kwdidx_l1Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Kwdidx_l1Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
