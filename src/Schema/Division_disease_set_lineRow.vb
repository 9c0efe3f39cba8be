' Exposes one row of a Division_disease_set_lineTable as typed properties: its own id, a
' Division_disease_set_id column with the same name as the one in Division_disease_setRow, disease
' code and name, a Boolean flag, a Disease_set_id, and the same audit and DataState columns. The
' row is created from a DataRowBuilder, and its constructor caches the owning table so accessors
' can reach column objects. Each column has a typed property plus an Is...ColumnNull test and a
' Set...ColumnNull clearer. The getters convert the raw cell value, so a column holding DBNull
' must be checked with its Is...ColumnNull function before it is read.
Imports FENDAZA.Common.Enums

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_disease_set_lineRow
        Inherits DataRow

        ''' <summary>
        ''' Typed reference to the owning table, assigned once in the constructor. Every property
        ''' and null helper reads its column object from here, so it must match the row's own table.
        ''' </summary>
        Private m_Division_disease_set_lineTable As Division_disease_set_lineTable

        ''' <summary>
        ''' Friend, so rows are only constructed inside this assembly. The CType throws
        ''' InvalidCastException when the builder belongs to a table of another type, so this row
        ''' class is bound to Division_disease_set_lineTable.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_Division_disease_set_lineTable = CType(Me.Table, Division_disease_set_lineTable)
        End Sub

        ''' <summary>
        ''' CInt throws InvalidCastException on DBNull, so IsDivision_disease_set_line_idColumnNull
        ''' must be checked before reading. This applies to every Integer property in this class.
        ''' </summary>
        Public Property Division_disease_set_line_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Division_disease_set_line_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Division_disease_set_line_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' This Integer column has the same name as the id column of Division_disease_setRow. The
        ''' row itself sets up no relation between the two; it only reads and writes the value.
        ''' </summary>
        Public Property Division_disease_set_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Division_disease_set_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Division_disease_set_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CStr throws on DBNull instead of yielding an empty string, so a missing disease code has
        ''' to be found with IsDisease_codeColumnNull.
        ''' </summary>
        Public Property Disease_code() As String
            Get
                Return CStr(Me(m_Division_disease_set_lineTable.Disease_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Division_disease_set_lineTable.Disease_codeColumn) = Value
            End Set
        End Property

        Public Property Disease_name() As String
            Get
                Return CStr(Me(m_Division_disease_set_lineTable.Disease_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Division_disease_set_lineTable.Disease_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CBool throws on DBNull, so a flag that was never set cannot be read as False. Test
        ''' IsSet_flgColumnNull first if the column may be empty.
        ''' </summary>
        Public Property Set_flg() As Boolean
            Get
                Return CBool(Me(m_Division_disease_set_lineTable.Set_flgColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Division_disease_set_lineTable.Set_flgColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer column separate from Division_disease_set_id. Both follow the same null rule:
        ''' read only after the matching Is...ColumnNull returns False.
        ''' </summary>
        Public Property Disease_set_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Disease_set_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Disease_set_idColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CDate throws when the stamp is DBNull, and the same holds for Update_date below.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CDate(Me(m_Division_disease_set_lineTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_disease_set_lineTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(m_Division_disease_set_lineTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_disease_set_lineTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_disease_set_lineTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the CInt of the stored value as DataState. For example, a stored 1
        ''' yields the member whose underlying value is 1. The setter stores the enum value through
        ''' the indexer, which converts it to the column's type.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return CInt(Me(m_Division_disease_set_lineTable.Data_stateColumn))
            End Get
            Set(ByVal Value As DataState)
                Me(m_Division_disease_set_lineTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses DataRow.IsNull with the column object. Every Is...ColumnNull below does the same,
        ''' so a True result means the matching property getter would throw.
        ''' </summary>
        Public Function IsDivision_disease_set_line_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Division_disease_set_line_idColumn)
        End Function

        Public Function IsDivision_disease_set_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Division_disease_set_idColumn)
        End Function

        Public Function IsDisease_codeColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Disease_codeColumn)
        End Function

        Public Function IsDisease_nameColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Disease_nameColumn)
        End Function

        ''' <summary>
        ''' Returns True for a flag that was never written, which the Boolean property itself cannot
        ''' express.
        ''' </summary>
        Public Function IsSet_flgColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Set_flgColumn)
        End Function

        Public Function IsDisease_set_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Disease_set_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_Division_disease_set_lineTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull.Value. Setting the Integer property to Nothing would store 0, so this is
        ''' the only way to make the column null through the row.
        ''' </summary>
        Public Sub SetDivision_disease_set_line_idColumnNull()
            Me(m_Division_disease_set_lineTable.Division_disease_set_line_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_disease_set_idColumnNull()
            Me(m_Division_disease_set_lineTable.Division_disease_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_codeColumnNull()
            Me(m_Division_disease_set_lineTable.Disease_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_nameColumnNull()
            Me(m_Division_disease_set_lineTable.Disease_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the flag to DBNull rather than False. Afterwards IsSet_flgColumnNull returns True
        ''' and reading Set_flg throws.
        ''' </summary>
        Public Sub SetSet_flgColumnNull()
            Me(m_Division_disease_set_lineTable.Set_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_set_idColumnNull()
            Me(m_Division_disease_set_lineTable.Disease_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Division_disease_set_lineTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Division_disease_set_lineTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Division_disease_set_lineTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Division_disease_set_lineTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Division_disease_set_lineTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call Data_state reads throw until a value is assigned again, so check
        ''' IsData_stateColumnNull before reading it.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Division_disease_set_lineTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
