' Exposes one record of a Kwdidx_l1_27_jokenTable as typed properties. Its columns are those of
' Kwdidx_l1_27Row plus an Integer Jokenflag and a string Bunsho, and each column has a getter and
' setter, an Is...ColumnNull test and a Set...ColumnNull writer. All of them reach the cell
' through the DataColumn objects of the table cached in the constructor, so the row can only be
' used while a Kwdidx_l1_27_jokenTable owns it. Getters do no DBNull check, so callers test the
' matching Is...ColumnNull first.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over these members instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Kwdidx_l1_27_jokenRow
        Inherits DataRow

        ''' <summary>
        ''' Typed owning table; every accessor below resolves its DataColumn through this field.
        ''' </summary>
        Private m_Kwdidx_l1_27_jokenTable As Kwdidx_l1_27_jokenTable

        ''' <summary>
        ''' The builder comes from the table itself, so the row is already attached when the cast
        ''' below runs; a table of any other type makes that cast throw InvalidCastException.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Kwdidx_l1_27_jokenTable = CType(Me.Table, Kwdidx_l1_27_jokenTable)
        End Sub

        Public Property Kwd_prm_code1() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code1Column) = value
            End Set
        End Property

        Public Property Kwd_prm_code2() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code2Column) = value
            End Set
        End Property

        Public Property Kwd_bunsho_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_bunsho_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_bunsho_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the three string code columns before it, this cell is read back as Integer, so an
        ''' empty cell has to be ruled out with IsJokenflagColumnNull before the getter is used.
        ''' </summary>
        Public Property Jokenflag() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.JokenflagColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1_27_jokenTable.JokenflagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Bunsho is a separate column from Kwd_bunsho_no; the two properties read and write
        ''' different cells and this class does not keep them in step.
        ''' </summary>
        Public Property Bunsho() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.BunshoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Kwdidx_l1_27_jokenTable.BunshoColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' Cast to DateTime, the same type as the declared Date.
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Create_dateColumn), DateTime)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Update_dateColumn), DateTime)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' The setter stores the enum value unchanged and the getter casts it back, so the
                ' column must hold a value convertible to DataState.
                Return CType(Me(Me.m_Kwdidx_l1_27_jokenTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Kwdidx_l1_27_jokenTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsKwd_prm_code1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code1Column)
        End Function

        Public Function IsKwd_prm_code2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code2Column)
        End Function

        Public Function IsKwd_bunsho_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Kwd_bunsho_noColumn)
        End Function

        ''' <summary>
        ''' The Integer property has no value for DBNull, so this check is the only way here to tell
        ''' an empty flag from a stored number.
        ''' </summary>
        Public Function IsJokenflagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.JokenflagColumn)
        End Function

        ''' <summary>
        ''' Tests the Bunsho cell only; the Kwd_bunsho_no cell has its own check above.
        ''' </summary>
        Public Function IsBunshoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.BunshoColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_jokenTable.Data_stateColumn)
        End Function

        Public Sub SetKwd_prm_code1ColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_prm_code2ColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_prm_code2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_bunsho_noColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Kwd_bunsho_noColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Stores DBNull in the flag column; afterwards IsJokenflagColumnNull returns True, and the
        ''' Jokenflag getter should not be read until a number is written again.
        ''' </summary>
        Public Sub SetJokenflagColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.JokenflagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBunshoColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.BunshoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Empties the state column through the indexer; the write is refused if the column does
        ''' not allow DBNull.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Kwdidx_l1_27_jokenTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
