' Gives typed access to one row of a Web_select_value_masterTable, whose columns include a name
' and Seq value together with Question_type_id, Question_line_id and Patient_table_value integers.
' The row caches its table at construction, and each accessor reads or writes through that table's
' DataColumn objects on the DataRow indexer. Each column is served by a converting property, an
' Is...ColumnNull test and a Set...ColumnNull writer. A property read on a null column throws, so
' callers test first. The Integer, Date and Enums.DataState setters cannot accept a null, so a
' null is written through the matching Set...ColumnNull method.
Imports FENDAZA.Common

Namespace Schema

    ''' <summary>
    ''' The debugger does not step into these accessors when the caller is stepped through.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_select_value_masterRow : Inherits DataRow

        ''' <summary>
        ''' Assigned once by the constructor; every property and Is/Set...Null method uses it to
        ''' find its column.
        ''' </summary>
        Private m_Web_select_value_masterTable As Web_select_value_masterTable

        ''' <summary>
        ''' The DataRowBuilder comes from the DataTable when it creates a row, so this type is not
        ''' meant to be built with a table of your own choosing.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' A table of any other type makes this cast throw InvalidCastException while the row
            ' is being created.
            Me.m_Web_select_value_masterTable = CType(Me.Table,  _
                    Web_select_value_masterTable)
        End Sub

        ''' <summary>
        ''' On a Deleted row this read throws DeletedRowInaccessibleException, as the indexer reads
        ''' the Current version.
        ''' </summary>
        Public Property Select_value_id() As Integer
            Get
                ' A null id throws InvalidCastException here; guard with
                ' IsSelect_value_idColumnNull.
                Return CType(Me(Me.m_Web_select_value_masterTable.Select_value_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Select_value_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Question_type_id and Question_line_id are separate Integer columns; nothing in this row
        ''' checks that they agree or that either matches an existing row.
        ''' </summary>
        Public Property Question_type_id() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Question_type_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Question_type_idColumn) = Value
            End Set
        End Property

        Public Property Question_line_id() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Question_line_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Question_line_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike a Nothing String variable, a null column does not read back as Nothing: CType
        ''' from DBNull throws.
        ''' </summary>
        Public Property Select_value_name() As String
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Select_value_nameColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_select_value_masterTable.Select_value_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Seq reads 0 only when the column holds 0; an empty Seq throws, so the null test
        ''' separates "unset" from zero.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.SeqColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.SeqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' An Integer, so the getter cannot report a missing value; IsPatient_table_valueColumnNull
        ''' must be used to detect one.
        ''' </summary>
        Public Property Patient_table_value() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Patient_table_valueColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Patient_table_valueColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Base_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Create_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                ' A Date is a value type, so assigning Nothing through this setter writes
                ' Date.MinValue (1/1/0001) instead of clearing the column.
                Me(Me.m_Web_select_value_masterTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Create_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Update_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Web_select_value_masterTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Update_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_select_value_masterTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Converts the stored value to Enums.DataState with CType on read and stores the enum on
        ''' write; reading it while it is null throws.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Web_select_value_masterTable.Data_stateColumn),  _
                    Enums.DataState)
            End Get
            Set(ByVal value As Enums.DataState)
                Me(Me.m_Web_select_value_masterTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True exactly when Select_value_id would throw on read, since both look at the Current
        ''' value.
        ''' </summary>
        Public Function IsSelect_value_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Select_value_idColumn)
        End Function

        Public Function IsQuestion_type_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Question_type_idColumn)
        End Function

        Public Function IsQuestion_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Question_line_idColumn)
        End Function

        Public Function IsSelect_value_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Select_value_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.SeqColumn)
        End Function

        Public Function IsPatient_table_valueColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Patient_table_valueColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_select_value_masterTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull through the indexer; a column with AllowDBNull False rejects it with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetSelect_value_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Select_value_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_type_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Question_type_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_line_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Question_line_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSelect_value_nameColumnNull()
            Me(Me.m_Web_select_value_masterTable.Select_value_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Web_select_value_masterTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_table_valueColumnNull()
            Me(Me.m_Web_select_value_masterTable.Patient_table_valueColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Web_select_value_masterTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Web_select_value_masterTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Web_select_value_masterTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Data_state is cleared only through this method, since its property takes a non-nullable
        ''' enum.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Web_select_value_masterTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
