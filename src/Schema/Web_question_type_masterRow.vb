' Gives typed access to one row of a Web_question_type_masterTable. The constructor casts and
' caches the table, and every member reads or writes through that table's column objects. The
' Integer and Date columns, the four free-form String columns, and a Data_state column typed as
' Enums.DataState each get a converting property, an Is...ColumnNull test and a Set...ColumnNull
' writer. A getter applied to a null column throws instead of returning a default, so the null
' test comes first whenever the column may be empty. The Integer, Date and enum setters cannot
' take a null, so a null is written through the matching Set...ColumnNull method.
Imports FENDAZA.Common

Namespace Schema

    ''' <summary>
    ''' The debugger steps over these accessors rather than into them when stepping from the calling
    ''' code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_question_type_masterRow : Inherits DataRow

        ''' <summary>
        ''' Cached typed reference to Me.Table, assigned in the constructor and read by every
        ''' accessor to find its column.
        ''' </summary>
        Private m_Web_question_type_masterTable As Web_question_type_masterTable

        ''' <summary>
        ''' Runs only when the DataTable infrastructure hands over a DataRowBuilder, so rows come
        ''' from the owning table and are not constructed freely.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the row's table is not a
            ' Web_question_type_masterTable, so each later accessor can rely on the column
            ' properties existing.
            Me.m_Web_question_type_masterTable = CType(Me.Table,  _
                    Web_question_type_masterTable)
        End Sub

        ''' <summary>
        ''' Reading a Deleted row through this or any property throws
        ''' DeletedRowInaccessibleException, because the indexer reads the Current version.
        ''' </summary>
        Public Property Question_type_id() As Integer
            Get
                ' A DBNull id makes this CType throw InvalidCastException;
                ' IsQuestion_type_idColumnNull is the check to make before reading.
                Return CType(Me(Me.m_Web_question_type_masterTable.Question_type_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_question_type_masterTable.Question_type_idColumn) = Value
            End Set
        End Property

        Public Property Question_name() As String
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Question_nameColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_question_type_masterTable.Question_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored and returned exactly as given, with no trimming or case change, so a code
        ''' compared elsewhere must match character for character.
        ''' </summary>
        Public Property Input_type_code() As String
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Input_type_codeColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_question_type_masterTable.Input_type_codeColumn) = Value
            End Set
        End Property

        Public Property Value_master_kbn() As String
            Get
                ' Like every String getter here, CType rejects DBNull with InvalidCastException
                ' instead of returning Nothing.
                Return CType(Me(Me.m_Web_question_type_masterTable.Value_master_kbnColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_question_type_masterTable.Value_master_kbnColumn) = Value
            End Set
        End Property

        Public Property Patient_teble_update_item() As String
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Patient_teble_update_itemColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_question_type_masterTable.Patient_teble_update_itemColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed as String rather than Boolean, so whatever characters the column holds come back
        ''' unchanged; this row does not interpret them as true or false.
        ''' </summary>
        Public Property Ray_asw_break_flag() As String
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Ray_asw_break_flagColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_question_type_masterTable.Ray_asw_break_flagColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Base_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_question_type_masterTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Passing Nothing to the setter below stores Date.MinValue rather than a null;
        ''' SetCreate_dateColumnNull is the way to empty the column.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Create_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Web_question_type_masterTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Create_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_question_type_masterTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Update_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Web_question_type_masterTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Update_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_question_type_masterTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts the stored object to Enums.DataState with CType, and the setter
        ''' stores an Enums.DataState value, so reads and writes agree on the enum; a DBNull value
        ''' throws like the other columns.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Web_question_type_masterTable.Data_stateColumn),  _
                    Enums.DataState)
            End Get
            Set(ByVal value As Enums.DataState)
                Me(Me.m_Web_question_type_masterTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True exactly when Question_type_id would throw, because both read the same
        ''' Current value.
        ''' </summary>
        Public Function IsQuestion_type_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Question_type_idColumn)
        End Function

        Public Function IsQuestion_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Question_nameColumn)
        End Function

        Public Function IsInput_type_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Input_type_codeColumn)
        End Function

        Public Function IsValue_master_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Value_master_kbnColumn)
        End Function

        Public Function IsPatient_teble_update_itemColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Patient_teble_update_itemColumn)
        End Function

        Public Function IsRay_asw_break_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Ray_asw_break_flagColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Check this before reading Data_state: a null state cannot be represented by the enum
        ''' property, which throws instead of returning the enum's zero member.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_question_type_masterTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Clearing the id is rejected with NoNullAllowedException if the column's AllowDBNull is
        ''' False.
        ''' </summary>
        Public Sub SetQuestion_type_idColumnNull()
            Me(Me.m_Web_question_type_masterTable.Question_type_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_nameColumnNull()
            Me(Me.m_Web_question_type_masterTable.Question_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_type_codeColumnNull()
            Me(Me.m_Web_question_type_masterTable.Input_type_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetValue_master_kbnColumnNull()
            Me(Me.m_Web_question_type_masterTable.Value_master_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_teble_update_itemColumnNull()
            Me(Me.m_Web_question_type_masterTable.Patient_teble_update_itemColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRay_asw_break_flagColumnNull()
            Me(Me.m_Web_question_type_masterTable.Ray_asw_break_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Web_question_type_masterTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Web_question_type_masterTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Web_question_type_masterTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Web_question_type_masterTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Web_question_type_masterTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Data_state can be cleared only here, because its setter takes a non-nullable enum.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Web_question_type_masterTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
