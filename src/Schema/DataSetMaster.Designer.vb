Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Disease_modifier_setRow
        Inherits System.Data.DataRow
        
        Private m_Disease_modifier_setTable As Disease_modifier_setTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Disease_modifier_setTable = CType(Me.Table,Disease_modifier_setTable)
        End Sub
        
        Public Property Disease_modifier_set_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Disease_modifier_set_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Disease_modifier_set_idColumn) = value
            End Set
        End Property
        
        Public Property Disease_set_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Disease_set_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Disease_set_idColumn) = value
            End Set
        End Property
        
        Public Property Disease_code_kbn() As FENDAZA.Common.Enums.DiseaseCodeKbn
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Disease_code_kbnColumn),FENDAZA.Common.Enums.DiseaseCodeKbn)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Disease_code_kbnColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Disease_code() As String
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Disease_codeColumn),String)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Disease_codeColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Disease_modifier_setTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Disease_modifier_setTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsDisease_modifier_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Disease_modifier_set_idColumn)
        End Function
        
        Public Function IsDisease_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Disease_set_idColumn)
        End Function
        
        Public Function IsDisease_code_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Disease_code_kbnColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.SeqColumn)
        End Function
        
        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Disease_codeColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_modifier_setTable.Data_stateColumn)
        End Function
        
        Public Sub SetDisease_modifier_set_idColumnNull()
            Me(Me.m_Disease_modifier_setTable.Disease_modifier_set_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDisease_set_idColumnNull()
            Me(Me.m_Disease_modifier_setTable.Disease_set_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDisease_code_kbnColumnNull()
            Me(Me.m_Disease_modifier_setTable.Disease_code_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Disease_modifier_setTable.SeqColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDisease_codeColumnNull()
            Me(Me.m_Disease_modifier_setTable.Disease_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Disease_modifier_setTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Disease_modifier_setTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Disease_modifier_setTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Disease_modifier_setTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Disease_modifier_setTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Disease_modifier_setTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Disease_setRow
        Inherits System.Data.DataRow
        
        Private m_Disease_setTable As Disease_setTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Disease_setTable = CType(Me.Table,Disease_setTable)
        End Sub
        
        Public Property Disease_set_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_setTable.Disease_set_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_setTable.Disease_set_idColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Disease_setTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_setTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Disease_setTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_setTable.End_dateColumn) = value
            End Set
        End Property
        
        Public Property Disease_code() As String
            Get
                Return CType(Me(Me.m_Disease_setTable.Disease_codeColumn),String)
            End Get
            Set
                Me(Me.m_Disease_setTable.Disease_codeColumn) = value
            End Set
        End Property
        
        Public Property Disease_set_name() As String
            Get
                Return CType(Me(Me.m_Disease_setTable.Disease_set_nameColumn),String)
            End Get
            Set
                Me(Me.m_Disease_setTable.Disease_set_nameColumn) = value
            End Set
        End Property
        
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return CType(Me(Me.m_Disease_setTable.Tokuteitaisyo_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Disease_setTable.Tokuteitaisyo_kbnColumn) = value
            End Set
        End Property
        
        Public Property Utagai_flag() As Boolean
            Get
                Return CType(Me(Me.m_Disease_setTable.Utagai_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Disease_setTable.Utagai_flagColumn) = value
            End Set
        End Property
        
        Public Property Kyuusei_flag() As Boolean
            Get
                Return CType(Me(Me.m_Disease_setTable.Kyuusei_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Disease_setTable.Kyuusei_flagColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_setTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_setTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Disease_setTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_setTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_setTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_setTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Disease_setTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Disease_setTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Disease_setTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Disease_setTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Disease_setTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Disease_setTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsDisease_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Disease_set_idColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.End_dateColumn)
        End Function
        
        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Disease_codeColumn)
        End Function
        
        Public Function IsDisease_set_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Disease_set_nameColumn)
        End Function
        
        Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Tokuteitaisyo_kbnColumn)
        End Function
        
        Public Function IsUtagai_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Utagai_flagColumn)
        End Function
        
        Public Function IsKyuusei_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Kyuusei_flagColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Disease_setTable.Data_stateColumn)
        End Function
        
        Public Sub SetDisease_set_idColumnNull()
            Me(Me.m_Disease_setTable.Disease_set_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Disease_setTable.Start_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Disease_setTable.End_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDisease_codeColumnNull()
            Me(Me.m_Disease_setTable.Disease_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDisease_set_nameColumnNull()
            Me(Me.m_Disease_setTable.Disease_set_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTokuteitaisyo_kbnColumnNull()
            Me(Me.m_Disease_setTable.Tokuteitaisyo_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUtagai_flagColumnNull()
            Me(Me.m_Disease_setTable.Utagai_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKyuusei_flagColumnNull()
            Me(Me.m_Disease_setTable.Kyuusei_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Disease_setTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Disease_setTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Disease_setTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Disease_setTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Disease_setTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Disease_setTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
