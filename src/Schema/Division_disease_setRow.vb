' Exposes one row of a Division_disease_setTable as typed properties over its columns: Integer
' ids, String codes, Date stamps and a DataState value. A row is built by the framework from a
' DataRowBuilder, which ties it to its owning table; the constructor caches that table so each
' accessor can reach its column objects directly. Every property reads and writes through the
' DataRow indexer, and each column has a matching Is...ColumnNull check and Set...ColumnNull
' clearer. Callers are expected to test for DBNull before reading a property, because the getters
' convert the raw value and cannot convert DBNull.
Imports FENDAZA.Common.Enums

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_disease_setRow
        Inherits DataRow

        ''' <summary>
        ''' Typed view of this row's own table, set once in the constructor; every accessor below
        ''' takes its column objects from it, so it must refer to the table the row belongs to.
        ''' </summary>
        Private m_Division_disease_setTable As Division_disease_setTable

        ''' <summary>
        ''' Friend, so only code in this assembly can build rows. The CType throws
        ''' InvalidCastException when the builder's table is not a Division_disease_setTable, so a
        ''' row of this class can only exist inside that table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_Division_disease_setTable = CType(Me.Table, Division_disease_setTable)
        End Sub

        ''' <summary>
        ''' The getter throws InvalidCastException when the column holds DBNull, since CInt cannot
        ''' convert it. Check IsDivision_disease_set_idColumnNull first. The same holds for every
        ''' Integer getter below.
        ''' </summary>
        Public Property Division_disease_set_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_setTable.Division_disease_set_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_setTable.Division_disease_set_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CStr also throws on DBNull rather than returning Nothing or an empty string, so a null
        ''' code must be detected with IsMaster_codeColumnNull.
        ''' </summary>
        Public Property Master_code() As String
            Get
                Return CStr(Me(m_Division_disease_setTable.Master_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Division_disease_setTable.Master_codeColumn) = Value
            End Set
        End Property

        Public Property Master_kind() As String
            Get
                Return CStr(Me(m_Division_disease_setTable.Master_kindColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Division_disease_setTable.Master_kindColumn) = Value
            End Set
        End Property

        Public Property Division_code() As String
            Get
                Return CStr(Me(m_Division_disease_setTable.Division_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Division_disease_setTable.Division_codeColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_setTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_setTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CDate throws on DBNull, so a row whose create stamp was never filled cannot be read
        ''' through this property.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CDate(Me(m_Division_disease_setTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_disease_setTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_setTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_setTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(m_Division_disease_setTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_disease_setTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_setTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_setTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts the stored value with CInt and returns it as DataState. For example,
        ''' a stored 2 comes back as the DataState member whose underlying value is 2. A value with
        ''' no named member is still returned without error.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return CInt(Me(m_Division_disease_setTable.Data_stateColumn))
            End Get
            Set(ByVal Value As DataState)
                Me(m_Division_disease_setTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Asks DataRow.IsNull with the column object rather than its name, so the lookup does not
        ''' depend on the column name. Every Is...ColumnNull function below follows this pattern.
        ''' </summary>
        Public Function IsDivision_disease_set_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Division_disease_set_idColumn)
        End Function

        Public Function IsMaster_codeColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Master_codeColumn)
        End Function

        Public Function IsMaster_kindColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Master_kindColumn)
        End Function

        Public Function IsDivision_codeColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Division_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_Division_disease_setTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writing DBNull.Value is the only way to null this column through the row. Assigning
        ''' Nothing to the Integer property stores 0, not a null.
        ''' </summary>
        Public Sub SetDivision_disease_set_idColumnNull()
            Me(m_Division_disease_setTable.Division_disease_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_codeColumnNull()
            Me(m_Division_disease_setTable.Master_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_kindColumnNull()
            Me(m_Division_disease_setTable.Master_kindColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_codeColumnNull()
            Me(m_Division_disease_setTable.Division_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Division_disease_setTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Division_disease_setTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Division_disease_setTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Division_disease_setTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Division_disease_setTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state leaves the row in a state where reading the Data_state property
        ''' throws, until a value is written again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Division_disease_setTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
