' Exposes one row of the food master table as typed properties: a text code and short name, plus
' the base ID, audit stamps and data state. The constructor caches the owning table, and each
' getter, setter, null test and null setter reaches its column through that cached table. Getters
' cast without a null check, so callers detect a database null with the IsXColumnNull functions
' first and write one with the SetXColumnNull routines.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over these thin accessors instead of stopping inside them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tool_ProfFoodMstRow
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor; every member below depends on it being the owning table's
        ''' typed instance.
        ''' </summary>
        Private m_Tool_ProfFoodMstTable As Tool_ProfFoodMstTable

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)

            ' Throws InvalidCastException when the row is built for any table other than a
            ' Tool_ProfFoodMstTable.
            m_Tool_ProfFoodMstTable = CType(Table, Tool_ProfFoodMstTable)
        End Sub

        ''' <summary>
        ''' 食品ID
        ''' </summary>
        Public Property CODE As String
            Get
                ' CODE is held as text, so comparisons are string comparisons and leading zeros
                ' are kept; a null code throws on this cast.
                Return CType(Me(m_Tool_ProfFoodMstTable.CODEColumn), String)
            End Get

            Set(Value As String)
                Me(m_Tool_ProfFoodMstTable.CODEColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 食品略名
        ''' </summary>
        Public Property A_NAME As String
            Get
                ' Throws on a database null like the other getters; an empty string is returned as
                ' it is.
                Return CType(Me(m_Tool_ProfFoodMstTable.A_NAMEColumn), String)
            End Get

            Set(Value As String)
                Me(m_Tool_ProfFoodMstTable.A_NAMEColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 基準ID
        ''' </summary>
        Public Property Base_id As Integer
            Get
                ' This value-type getter has no null state to fall back on, so reading a null base
                ' ID always ends in an exception.
                Return CType(Me(m_Tool_ProfFoodMstTable.Base_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tool_ProfFoodMstTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date As Date
            Get
                Return CType(Me(m_Tool_ProfFoodMstTable.Create_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_Tool_ProfFoodMstTable.Create_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録者ID
        ''' </summary>
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(m_Tool_ProfFoodMstTable.Create_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tool_ProfFoodMstTable.Create_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新日時
        ''' </summary>
        Public Property Update_date As Date
            Get
                Return CType(Me(m_Tool_ProfFoodMstTable.Update_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_Tool_ProfFoodMstTable.Update_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新職員ID
        ''' </summary>
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(m_Tool_ProfFoodMstTable.Update_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tool_ProfFoodMstTable.Update_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                ' Converted to the DataState enum without checking that the stored number names a
                ' member.
                Return CType(Me(m_Tool_ProfFoodMstTable.Data_stateColumn), Common.Enums.DataState)
            End Get

            Set(Value As Common.Enums.DataState)
                Me(m_Tool_ProfFoodMstTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The null tests read the row's current version, so on a deleted row they throw just as
        ''' the getters do.
        ''' </summary>
        Public Function IsCODEColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.CODEColumn)
        End Function
        Public Function IsA_NAMEColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.A_NAMEColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Tool_ProfFoodMstTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' Writes DBNull. A column set to disallow nulls rejects this with NoNullAllowedException,
        ''' and the write raises the table's column change events.
        ''' </summary>
        Public Sub SetCODEColumnNull()
            Me(m_Tool_ProfFoodMstTable.CODEColumn) = Convert.DBNull
        End Sub
        Public Sub SetA_NAMEColumnNull()
            Me(m_Tool_ProfFoodMstTable.A_NAMEColumn) = Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(m_Tool_ProfFoodMstTable.Base_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(m_Tool_ProfFoodMstTable.Create_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(m_Tool_ProfFoodMstTable.Create_user_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(m_Tool_ProfFoodMstTable.Update_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Tool_ProfFoodMstTable.Update_user_idColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' After this, Data_state must be set again before the property can be read.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Tool_ProfFoodMstTable.Data_stateColumn) = Convert.DBNull
        End Sub
    End Class
End Namespace
