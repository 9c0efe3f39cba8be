Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class RecommendRow
        Inherits Global.System.Data.DataRow

        Private m_RecommendTable As RecommendTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_RecommendTable = CType(Me.Table, RecommendTable)
        End Sub

        Public Property Recommend_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Recommend_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Recommend_idColumn) = value
            End Set
        End Property

        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Recommend_treatment_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Recommend_treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Recommend_treatment_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_RecommendTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_RecommendTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_RecommendTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_RecommendTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_RecommendTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_RecommendTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_RecommendTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_RecommendTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsRecommend_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Recommend_idColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Treatment_idColumn)
        End Function

        Public Function IsRecommend_treatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Recommend_treatment_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_RecommendTable.Data_stateColumn)
        End Function

        Public Sub SetRecommend_idColumnNull()
            Me(Me.m_RecommendTable.Recommend_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_RecommendTable.Treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRecommend_treatment_idColumnNull()
            Me(Me.m_RecommendTable.Recommend_treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_RecommendTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_RecommendTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_RecommendTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_RecommendTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_RecommendTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_RecommendTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
