' Presents one row of the Toyokaisu table as typed properties: a code, a name and a coefficient,
' all held as text, plus the shared base ID, audit stamps and data state. The constructor caches
' the owning table, and every accessor and null helper reaches its column through it. Getters cast
' without a null check, so callers test the IsXColumnNull function before reading and use
' SetXColumnNull to store a null.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over these thin accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ToyokaisuRow
        Inherits DataRow

        ''' <summary>
        ''' Typed owning table, set once in the constructor and used by all members below.
        ''' </summary>
        Private m_ToyokaisuTable As ToyokaisuTable

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)

            ' Throws InvalidCastException when the row is built for any table other than a
            ' ToyokaisuTable.
            m_ToyokaisuTable = CType(Table, ToyokaisuTable)
        End Sub

        ''' <summary>
        ''' 投与回数区分コード
        ''' </summary>
        Public Property Toyokaisu_code As String
            Get
                ' The code is a string, so comparisons are text comparisons and leading zeros are
                ' kept; a null code throws on the cast.
                Return CType(Me(m_ToyokaisuTable.Toyokaisu_codeColumn), String)
            End Get

            Set(Value As String)
                Me(m_ToyokaisuTable.Toyokaisu_codeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 投与回数名称
        ''' </summary>
        Public Property Toyokaisu_mei As String
            Get
                Return CType(Me(m_ToyokaisuTable.Toyokaisu_meiColumn), String)
            End Get

            Set(Value As String)
                Me(m_ToyokaisuTable.Toyokaisu_meiColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 投与回数係数
        ''' </summary>
        Public Property Toyokaisu_keisu As String
            Get
                ' The coefficient is stored and returned as a String, so any arithmetic needs the
                ' caller to parse it, and a value that is not a number is not rejected here.
                Return CType(Me(m_ToyokaisuTable.Toyokaisu_keisuColumn), String)
            End Get

            Set(Value As String)
                ' Accepts any text, including text that will not parse as a number.
                Me(m_ToyokaisuTable.Toyokaisu_keisuColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 基準ID
        ''' </summary>
        Public Property Base_id As Integer
            Get
                ' A null base ID throws on this Integer cast; there is no default value.
                Return CType(Me(m_ToyokaisuTable.Base_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_ToyokaisuTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date As Date
            Get
                Return CType(Me(m_ToyokaisuTable.Create_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_ToyokaisuTable.Create_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録者ID
        ''' </summary>
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(m_ToyokaisuTable.Create_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_ToyokaisuTable.Create_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新日時
        ''' </summary>
        Public Property Update_date As Date
            Get
                Return CType(Me(m_ToyokaisuTable.Update_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_ToyokaisuTable.Update_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新職員ID
        ''' </summary>
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(m_ToyokaisuTable.Update_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_ToyokaisuTable.Update_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                ' Converted to the DataState enum without checking that the number names a defined
                ' member.
                Return CType(Me(m_ToyokaisuTable.Data_stateColumn), Common.Enums.DataState)
            End Get

            Set(Value As Common.Enums.DataState)
                Me(m_ToyokaisuTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each test returns True for a database null and should be called before the matching
        ''' getter; on a deleted row it throws, as the getters do.
        ''' </summary>
        Public Function IsToyokaisu_codeColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Toyokaisu_codeColumn)
        End Function
        Public Function IsToyokaisu_meiColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Toyokaisu_meiColumn)
        End Function
        Public Function IsToyokaisu_keisuColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Toyokaisu_keisuColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_ToyokaisuTable.Data_stateColumn)
        End Function


        Public Sub SetToyokaisu_codeColumnNull()
            Me(m_ToyokaisuTable.Toyokaisu_codeColumn) = Convert.DBNull
        End Sub
        Public Sub SetToyokaisu_meiColumnNull()
            Me(m_ToyokaisuTable.Toyokaisu_meiColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' Stores DBNull, which the getter does not turn back into Nothing or an empty string; it
        ''' throws instead.
        ''' </summary>
        Public Sub SetToyokaisu_keisuColumnNull()
            Me(m_ToyokaisuTable.Toyokaisu_keisuColumn) = Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(m_ToyokaisuTable.Base_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(m_ToyokaisuTable.Create_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(m_ToyokaisuTable.Create_user_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(m_ToyokaisuTable.Update_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_ToyokaisuTable.Update_user_idColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' Once cleared, Data_state cannot be read through its property until a value is written
        ''' again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_ToyokaisuTable.Data_stateColumn) = Convert.DBNull
        End Sub
    End Class
End Namespace
