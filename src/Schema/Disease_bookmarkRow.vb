' Exposes one row of a Disease_bookmarkTable as typed properties: bookmark ID, staff ID, disease
' code kind and code, order, base reference, audit columns and DataState. A table reference is
' cached when the row is built, and each accessor uses it to pick its DataColumn before reading or
' writing through the DataRow indexer. Reads convert with CType and throw on DBNull. The
' Is…ColumnNull functions are the safe test for unset cells, and the Set…ColumnNull procedures are
' how a cell is emptied.
Namespace Schema
    ''' <summary>
    ''' Debugger steps over these accessors instead of entering them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Disease_bookmarkRow
        Inherits DataRow

        ''' <summary>
        ''' Cached typed reference to the owning table; every member below relies on it being set by
        ''' the constructor.
        ''' </summary>
        Private m_Disease_bookmarkTable As Disease_bookmarkTable

        ''' <summary>
        ''' Friend constructor; rows come from the owning table, which supplies the DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Runs after MyBase.New so Me.Table is set. The cast throws if the owning table is not
            ' a Disease_bookmarkTable, which ties this row class to that table.
            m_Disease_bookmarkTable = CType(Me.Table, Disease_bookmarkTable)
        End Sub

#Region "列"
        ''' <summary>病名ブックマークＩＤ</summary>
        Public Property Disease_bookmark_id() As Integer
            Get
                Return CType(Me(m_Disease_bookmarkTable.Disease_bookmark_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.Disease_bookmark_idColumn) = value
            End Set
        End Property

        ''' <summary>職員ID</summary>
        Public Property Staff_id() As Integer
            Get
                ' Staff ID read as Integer; a DBNull cell throws, so check IsStaff_idColumnNull
                ' when the owner may be unset.
                Return CType(Me(m_Disease_bookmarkTable.Staff_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.Staff_idColumn) = value
            End Set
        End Property

        ''' <summary>病名コード区分</summary>
        Public Property Disease_code_kbn() As FENDAZA.Common.Enums.DiseaseCodeKbn
            Get
                ' Returns the code kind as the DiseaseCodeKbn enum. Together with Disease_code it
                ' identifies the bookmarked disease, and a DBNull cell throws rather than yielding
                ' a default kind.
                Return CType(Me(m_Disease_bookmarkTable.Disease_code_kbnColumn), FENDAZA.Common.Enums.DiseaseCodeKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DiseaseCodeKbn)
                Me(m_Disease_bookmarkTable.Disease_code_kbnColumn) = value
            End Set
        End Property

        ''' <summary>順序</summary>
        Public Property Seq() As Integer
            Get
                ' Ordering value for the bookmark. This row does not renumber or check other rows,
                ' so callers keep Seq values consistent themselves.
                Return CType(Me(m_Disease_bookmarkTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>病名コード</summary>
        Public Property Disease_code() As String
            Get
                ' A DBNull code makes CType throw instead of returning Nothing, so test
                ' IsDisease_codeColumnNull before reading.
                Return CType(Me(m_Disease_bookmarkTable.Disease_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Disease_bookmarkTable.Disease_codeColumn) = value
            End Set
        End Property

        ''' <summary>拠点マスタ参照</summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Disease_bookmarkTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>データ作成日</summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Disease_bookmarkTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Disease_bookmarkTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ作成職員ID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Disease_bookmarkTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>データ更新日</summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Disease_bookmarkTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Disease_bookmarkTable.Update_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ更新職員ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Disease_bookmarkTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Disease_bookmarkTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>状態フラグ</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Converts the stored value to DataState; DBNull throws like the other getters.
                Return CType(Me(m_Disease_bookmarkTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(m_Disease_bookmarkTable.Data_stateColumn) = value
            End Set
        End Property

#End Region

#Region " Nullable列向け Is…Null() Set…Null() メソッド "

        ''' <summary>病名ブックマークＩＤがNULLかどうか調べます</summary>
        Public Function IsDisease_bookmark_idColumnNull() As Boolean
            ' True only when the cell holds DBNull; a stored 0 counts as a value.
            Return IsNull(m_Disease_bookmarkTable.Disease_bookmark_idColumn)
        End Function

        ''' <summary>職員IDがNULLかどうか調べます</summary>
        Public Function IsStaff_idColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Staff_idColumn)
        End Function

        ''' <summary>病名コード区分がNULLかどうか調べます</summary>
        Public Function IsDisease_code_kbnColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Disease_code_kbnColumn)
        End Function

        ''' <summary>順序がNULLかどうか調べます</summary>
        Public Function IsSeqColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.SeqColumn)
        End Function

        ''' <summary>病名コードがNULLかどうか調べます</summary>
        Public Function IsDisease_codeColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Disease_codeColumn)
        End Function

        ''' <summary>拠点マスタ参照がNULLかどうか調べます</summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Base_idColumn)
        End Function

        ''' <summary>データ作成日がNULLかどうか調べます</summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Create_dateColumn)
        End Function

        ''' <summary>データ作成職員IDがNULLかどうか調べます</summary>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Create_user_idColumn)
        End Function

        ''' <summary>データ更新日がNULLかどうか調べます</summary>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Update_dateColumn)
        End Function

        ''' <summary>データ更新職員IDがNULLかどうか調べます</summary>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Update_user_idColumn)
        End Function


        ''' <summary>状態フラグがNULLかどうか調べます</summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_Disease_bookmarkTable.Data_stateColumn)
        End Function


        ''' <summary>病名ブックマークＩＤをNULLで埋めます</summary>
        Public Sub SetDisease_bookmark_idColumnNull()
            ' Stores DBNull to empty the ID cell. The DataRow raises NoNullAllowedException if the
            ' column disallows nulls, and the getter throws until a new ID is assigned.
            Me(m_Disease_bookmarkTable.Disease_bookmark_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>職員IDをNULLで埋めます</summary>
        Public Sub SetStaff_idColumnNull()
            Me(m_Disease_bookmarkTable.Staff_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>病名コード区分をNULLで埋めます</summary>
        Public Sub SetDisease_code_kbnColumnNull()
            ' After clearing, Disease_code_kbn cannot be read until it is set again, because the
            ' enum cast throws on DBNull.
            Me(m_Disease_bookmarkTable.Disease_code_kbnColumn) = Convert.DBNull
        End Sub

        ''' <summary>順序をNULLで埋めます</summary>
        Public Sub SetSeqColumnNull()
            Me(m_Disease_bookmarkTable.SeqColumn) = Convert.DBNull
        End Sub

        ''' <summary>病名コードをNULLで埋めます</summary>
        Public Sub SetDisease_codeColumnNull()
            Me(m_Disease_bookmarkTable.Disease_codeColumn) = Convert.DBNull
        End Sub

        ''' <summary>拠点マスタ参照をNULLで埋めます</summary>
        Public Sub SetBase_idColumnNull()
            Me(m_Disease_bookmarkTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成日をNULLで埋めます</summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_Disease_bookmarkTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成職員IDをNULLで埋めます</summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_Disease_bookmarkTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新日をNULLで埋めます</summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_Disease_bookmarkTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新職員IDをNULLで埋めます</summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Disease_bookmarkTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>状態フラグをNULLで埋めます</summary>
        Public Sub SetData_stateColumnNull()
            ' Leaves the row with no state value, so any Data_state read must first check
            ' IsData_stateColumnNull.
            Me(m_Disease_bookmarkTable.Data_stateColumn) = Convert.DBNull
        End Sub

#End Region
    End Class
End Namespace
