' Gives one record of a typed DataTable named, typed properties in place of raw column lookups.
' The constructor caches the owning table, and every property, null test and null setter then
' indexes the row through that table's column objects. Getters convert the stored Object with
' CType, so a cell holding DBNull makes them throw. Callers should test the matching
' Is...ColumnNull function before reading a nullable column, and clear a cell with the matching
' Set...ColumnNull.
Option Strict Off
Option Explicit On

Namespace Schema

#Region "KinkiReceLinkRow"
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line accessors, so stepping
    ''' through caller code does not stop inside them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class KinkiReceLinkRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The owning table, cast to its typed class once at construction so each accessor can
        ''' reach the column objects directly; every member below relies on it.
        ''' </summary>
        Private m_KinkiReceLinkTable As KinkiReceLinkTable

        ''' <summary>
        ''' Friend, so only code in this assembly can create rows, typically the table's row factory
        ''' passing its builder. The CType after MyBase.New throws InvalidCastException if the
        ''' builder's table is of any other type, so no row of this class can belong to a foreign
        ''' table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_KinkiReceLinkTable = CType(Me.Table, KinkiReceLinkTable)
        End Sub


        ''' <summary>
        ''' The getter throws InvalidCastException when the cell is DBNull, so check
        ''' IsWrd_wrd_codeColumnNull first. The setter writes through the row indexer, which raises
        ''' the table's column-changing events and marks an attached, unchanged row as Modified.
        ''' </summary>
        Public Property Wrd_wrd_code() As String
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Wrd_wrd_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_KinkiReceLinkTable.Wrd_wrd_codeColumn) = Value
            End Set
        End Property

        Public Property Wrd_name() As String
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Wrd_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_KinkiReceLinkTable.Wrd_nameColumn) = Value
            End Set
        End Property

        Public Property Wrd_rece_code() As String
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Wrd_rece_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_KinkiReceLinkTable.Wrd_rece_codeColumn) = Value
            End Set
        End Property

        Public Property Wrd_rece_matching() As String
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Wrd_rece_matchingColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_KinkiReceLinkTable.Wrd_rece_matchingColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CType on the boxed cell uses VB runtime conversion: a stored Long 5 yields 5, a value
        ''' outside Int32 range throws OverflowException, and DBNull throws InvalidCastException.
        ''' </summary>
        Public Property Base_id() As Int32
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Base_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_KinkiReceLinkTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' No default date is substituted for a null cell; the getter throws, so
        ''' IsCreate_dateColumnNull is the guard.
        ''' </summary>
        Public Property Create_date() As System.DateTime
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Create_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_KinkiReceLinkTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Int32
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Create_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_KinkiReceLinkTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As System.DateTime
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Update_dateColumn), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.m_KinkiReceLinkTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Int32
            Get
                Return CType(Me(Me.m_KinkiReceLinkTable.Update_user_idColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_KinkiReceLinkTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CInt narrows the cell to Integer before the enum cast, and the cast does not check that
        ''' the number is a defined member. A stored 2 yields the member valued 2, and a stored 99
        ''' yields an enum holding 99 instead of raising an error. On DBNull, CInt throws.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_KinkiReceLinkTable.Data_stateColumn)), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_KinkiReceLinkTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function returns True only when the cell holds DBNull; it is the
        ''' guard to call before the matching getter.
        ''' </summary>
        Public Function IsWrd_wrd_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Wrd_wrd_codeColumn)
        End Function

        Public Function IsWrd_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Wrd_nameColumn)
        End Function

        Public Function IsWrd_rece_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Wrd_rece_codeColumn)
        End Function

        Public Function IsWrd_rece_matchingColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Wrd_rece_matchingColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLinkTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull stores DBNull.Value. If the table declares that column
        ''' non-nullable, the assignment throws NoNullAllowedException.
        ''' </summary>
        Public Sub SetWrd_wrd_codeColumnNull()
            Me(Me.m_KinkiReceLinkTable.Wrd_wrd_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWrd_nameColumnNull()
            Me(Me.m_KinkiReceLinkTable.Wrd_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWrd_rece_codeColumnNull()
            Me(Me.m_KinkiReceLinkTable.Wrd_rece_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWrd_rece_matchingColumnNull()
            Me(Me.m_KinkiReceLinkTable.Wrd_rece_matchingColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_KinkiReceLinkTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_KinkiReceLinkTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_KinkiReceLinkTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_KinkiReceLinkTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_KinkiReceLinkTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, the Data_state getter throws until a value is assigned again, because
        ''' CInt cannot convert DBNull.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_KinkiReceLinkTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
#End Region
End Namespace
