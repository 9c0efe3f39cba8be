' Wraps one row of a TaniTable in typed properties: three String columns, a base id, creation and
' update audit fields, and a Data_state typed as Common.Enums.DataState. The constructor caches
' the owning table, and every accessor reaches its column through that reference. Getters convert
' the stored cell directly and throw on DBNull, so the Is...ColumnNull checks must come before
' reads of possibly empty cells. The Set...ColumnNull subs clear cells back to DBNull.
Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TaniRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Set once in the constructor from Me.Table; all column lookups in this class depend on
        ''' it.
        ''' </summary>
        Private m_TaniTable As TaniTable
        
        ''' <summary>
        ''' Rows are created through a DataRowBuilder, not by callers directly. The cast throws
        ''' InvalidCastException unless the row's table is a TaniTable, and it has to run after
        ''' MyBase.New has attached the table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_TaniTable = CType(Me.Table,TaniTable)
        End Sub
        
        ''' <summary>
        ''' Even for a String column, a DBNull cell throws instead of returning Nothing; guard with
        ''' IsTani_codeColumnNull.
        ''' </summary>
        Public Property Tani_code() As String
            Get
                Return CType(Me(Me.m_TaniTable.Tani_codeColumn),String)
            End Get
            Set
                ' Assignment goes through the DataRow indexer, which converts the value to the
                ' column's type and marks the row as modified.
                Me(Me.m_TaniTable.Tani_codeColumn) = value
            End Set
        End Property
        
        Public Property Tani_mei() As String
            Get
                Return CType(Me(Me.m_TaniTable.Tani_meiColumn),String)
            End Get
            Set
                Me(Me.m_TaniTable.Tani_meiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held and returned as text; nothing here parses it into a number, so any arithmetic has
        ''' to convert the returned string first, and that string comes back exactly as stored.
        ''' </summary>
        Public Property Tani_kansan_keisu() As String
            Get
                Return CType(Me(Me.m_TaniTable.Tani_kansan_keisuColumn),String)
            End Get
            Set
                Me(Me.m_TaniTable.Tani_kansan_keisuColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_TaniTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaniTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_TaniTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_TaniTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_TaniTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaniTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_TaniTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_TaniTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_TaniTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_TaniTable.Update_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The stored value is cast straight to the enum. An integral value converts even when it
        ''' matches no named member, so an unexpected number passes through unchecked.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_TaniTable.Data_stateColumn),Common.Enums.DataState)
            End Get
            Set
                ' The enum is boxed and handed to the indexer, which converts it to the column's
                ' storage type.
                Me(Me.m_TaniTable.Data_stateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when the cell holds DBNull. Call it before the matching getter, which would
        ''' otherwise throw InvalidCastException.
        ''' </summary>
        Public Function IsTani_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Tani_codeColumn)
        End Function
        
        Public Function IsTani_meiColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Tani_meiColumn)
        End Function
        
        Public Function IsTani_kansan_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Tani_kansan_keisuColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TaniTable.Data_stateColumn)
        End Function
        
        ''' <summary>
        ''' Stores Convert.DBNull in the cell. Afterwards IsTani_codeColumnNull returns True and
        ''' reading Tani_code throws until a value is written again.
        ''' </summary>
        Public Sub SetTani_codeColumnNull()
            Me(Me.m_TaniTable.Tani_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTani_meiColumnNull()
            Me(Me.m_TaniTable.Tani_meiColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTani_kansan_keisuColumnNull()
            Me(Me.m_TaniTable.Tani_kansan_keisuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_TaniTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_TaniTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_TaniTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_TaniTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_TaniTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears Data_state to DBNull, after which the enum getter throws rather than returning a
        ''' default member.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_TaniTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
