' Wraps one row of a TekioReceLinkLevelTable in typed members. Each property reads or writes a
' single column through the DataRow indexer and converts it with CType, keyed by the DataColumn
' object the owning table exposes. Every column also has an Is...ColumnNull test and a
' Set...ColumnNull writer, because the typed getters cannot hand back DBNull. The constructor
' caches the owning table first, and every other member depends on that cached reference to find
' its column.
Namespace Schema
    ''' <summary>
    ''' Debugger stepping passes over the members of this class, so stepping into a property from
    ''' caller code returns straight to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TekioReceLinkLevelRow
        Inherits DataRow
        ''' <summary>
        ''' Typed reference to the owning table, assigned once in the constructor and never changed.
        ''' Each accessor takes its DataColumn from it, so cells are indexed by column object rather
        ''' than by a name lookup.
        ''' </summary>
        Private m_TekioReceLinkLevelTable As TekioReceLinkLevelTable
        ''' <summary>
        ''' コンストラクタ.
        ''' </summary>
        ''' <param name="rb">DataRowBuilder</param>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor attaches the row to the table behind the DataRowBuilder. Friend
            ' keeps direct construction inside this assembly.
            MyBase.New(rb)
            ' The cast succeeds only when the row's table really is a TekioReceLinkLevelTable.
            ' Under any other table type it throws InvalidCastException here, before any accessor
            ' can run.
            m_TekioReceLinkLevelTable = CType(Me.Table, TekioReceLinkLevelTable)
        End Sub

        ''' <summary>
        ''' QQQQQQQコードを取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Wrd_wrd_code() As String
            Get
                ' CType on a DBNull cell throws InvalidCastException rather than returning
                ' Nothing, so call IsWrd_wrd_codeColumnNull first when the cell may be empty. On a
                ' deleted row, the indexer itself throws DeletedRowInaccessibleException.
                Return CType(Me(m_TekioReceLinkLevelTable.Wrd_wrd_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events. Outside an edit, it moves an Unchanged row to Modified, and any
                ' MaxLength or unique constraint on the column is enforced at this assignment.
                Me(m_TekioReceLinkLevelTable.Wrd_wrd_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' QQQQQQQ名を取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Wrd_name() As String
            Get
                ' An empty string and DBNull are different cell states here: only DBNull makes
                ' this cast fail, and only DBNull is reported by IsWrd_nameColumnNull.
                Return CType(Me(m_TekioReceLinkLevelTable.Wrd_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_TekioReceLinkLevelTable.Wrd_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' QQQQQQQマッチングコードを取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Wrd_rece_code() As String
            Get
                Return CType(Me(m_TekioReceLinkLevelTable.Wrd_rece_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_TekioReceLinkLevelTable.Wrd_rece_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' QQQQQQQマッチングを取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Wrd_rece_matching() As String
            Get
                Return CType(Me(m_TekioReceLinkLevelTable.Wrd_rece_matchingColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_TekioReceLinkLevelTable.Wrd_rece_matchingColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 関連付けレベルを取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Link_level() As String
            Get
                ' Link_level is held and compared as text, so ordering rows by it is a string
                ' ordering. For example, "10" sorts before "9".
                Return CType(Me(m_TekioReceLinkLevelTable.Link_levelColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_TekioReceLinkLevelTable.Link_levelColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 拠点IDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Base_id() As Integer
            Get
                ' A DBNull cell does not turn into 0 here; the CType throws instead. An absent
                ' Base_id can only be detected with IsBase_idColumnNull.
                Return CType(Me(m_TekioReceLinkLevelTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_TekioReceLinkLevelTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Create_date() As DateTime
            Get
                ' The DateTime comes back as the cell holds it; this accessor applies no time-zone
                ' or Kind conversion.
                Return CType(Me(m_TekioReceLinkLevelTable.Create_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_TekioReceLinkLevelTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_TekioReceLinkLevelTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_TekioReceLinkLevelTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Update_date() As DateTime
            Get
                Return CType(Me(m_TekioReceLinkLevelTable.Update_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_TekioReceLinkLevelTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_TekioReceLinkLevelTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_TekioReceLinkLevelTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データの状態を取得/設定.
        ''' </summary>
        ''' <value>Enums.DataState</value>
        ''' <returns>Enums.DataState</returns>
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' CType does not check the stored number against DataState's named members. A cell
                ' holding 99 comes back as a DataState whose value is 99, even when no member has
                ' that value.
                Return CType(Me(m_TekioReceLinkLevelTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(m_TekioReceLinkLevelTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' QQQQQQQコードの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsWrd_wrd_codeColumnNull() As Boolean
            ' IsNull reads the row's default version, so right after SetWrd_wrd_codeColumnNull
            ' this returns True, without waiting for AcceptChanges.
            Return Me.IsNull(m_TekioReceLinkLevelTable.Wrd_wrd_codeColumn)
        End Function

        ''' <summary>
        ''' QQQQQQQ名の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsWrd_nameColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Wrd_nameColumn)
        End Function

        ''' <summary>
        ''' QQQQQQQマッチングコードの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsWrd_rece_codeColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Wrd_rece_codeColumn)
        End Function

        ''' <summary>
        ''' QQQQQQQマッチングの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsWrd_rece_matchingColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Wrd_rece_matchingColumn)
        End Function

        ''' <summary>
        ''' 関連付けレベルの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsLink_levelColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Link_levelColumn)
        End Function

        ''' <summary>
        ''' 拠点IDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsBase_idColumnNull() As Boolean
            ' A newly added row whose Base_id was never assigned returns True here when the
            ' column's DefaultValue is left at DBNull. In that case the Base_id getter would
            ' throw.
            Return Me.IsNull(m_TekioReceLinkLevelTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' データ作成日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Create_dateColumn)
        End Function

        ''' <summary>
        ''' データ作成者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' データ更新日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Update_dateColumn)
        End Function

        ''' <summary>
        ''' データ更新者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' データの状態の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_TekioReceLinkLevelTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' QQQQQQQコードの値をDBNullにします.
        ''' </summary>
        Public Sub SetWrd_wrd_codeColumnNull()
            ' System.Convert.DBNull is the same object as DBNull.Value. If the column disallows
            ' DBNull, ADO.NET rejects the value with NoNullAllowedException.
            Me(m_TekioReceLinkLevelTable.Wrd_wrd_codeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' QQQQQQQ名の値をDBNullにします.
        ''' </summary>
        Public Sub SetWrd_nameColumnNull()
            Me(m_TekioReceLinkLevelTable.Wrd_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' QQQQQQQマッチングコードの値をDBNullにします.
        ''' </summary>
        Public Sub SetWrd_rece_codeColumnNull()
            Me(m_TekioReceLinkLevelTable.Wrd_rece_codeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' QQQQQQQマッチングの値をDBNullにします.
        ''' </summary>
        Public Sub SetWrd_rece_matchingColumnNull()
            Me(m_TekioReceLinkLevelTable.Wrd_rece_matchingColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 関連付けレベルの値をDBNullにします.
        ''' </summary>
        Public Sub SetLink_levelColumnNull()
            Me(m_TekioReceLinkLevelTable.Link_levelColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 拠点IDの値をDBNullにします.
        ''' </summary>
        Public Sub SetBase_idColumnNull()
            Me(m_TekioReceLinkLevelTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_TekioReceLinkLevelTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_TekioReceLinkLevelTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_TekioReceLinkLevelTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_TekioReceLinkLevelTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データの状態の値をDBNullにします.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            ' Every column in this class has a matching Set...ColumnNull and Is...ColumnNull pair.
            ' After this call, IsData_stateColumnNull returns True, and reading Data_state throws
            ' until a value is assigned again.
            Me(m_TekioReceLinkLevelTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
