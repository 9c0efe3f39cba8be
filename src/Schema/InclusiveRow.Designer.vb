Namespace Schema
<System.Diagnostics.DebuggerStepThrough()>
Public Class InclusiveRow
    Inherits System.Data.DataRow

    Private m_InclusiveTable As InclusiveTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_InclusiveTable = CType(Me.Table, InclusiveTable)
    End Sub
    
    Public Property [Henkou_kbn]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Henkou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Henkou_kbnColumn) = value
        End Set
    End Property
    
    Public Property [Group_no]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Group_noColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Group_noColumn) = value
        End Set
    End Property
    
    Public Property [Master_code]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Master_codeColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Master_codeColumn) = value
        End Set
    End Property
    
    Public Property [Master_name]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Master_nameColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Master_nameColumn) = value
        End Set
    End Property
    
    Public Property [Other1]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Other1Column),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Other1Column) = value
        End Set
    End Property
    
    Public Property [Henkou_date]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Henkou_dateColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Henkou_dateColumn) = value
        End Set
    End Property
    
    Public Property [Haishi_date]() As String
        Get
            Return CType(Me(Me.m_InclusiveTable.Haishi_dateColumn),String)
        End Get
        Set
            Me(Me.m_InclusiveTable.Haishi_dateColumn) = value
        End Set
    End Property
    
    Public Property [Start_date]() As Date
        Get
            Return CType(Me(Me.m_InclusiveTable.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_InclusiveTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property [End_date]() As Date
        Get
            Return CType(Me(Me.m_InclusiveTable.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_InclusiveTable.End_dateColumn) = value
        End Set
    End Property
    
    Public Property [Create_date]() As Date
        Get
            Return CType(Me(Me.m_InclusiveTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_InclusiveTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property [Create_user_id]() As Integer
        Get
            Return CType(Me(Me.m_InclusiveTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_InclusiveTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property [Update_date]() As Date
        Get
            Return CType(Me(Me.m_InclusiveTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_InclusiveTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property [Update_user_id]() As Integer
        Get
            Return CType(Me(Me.m_InclusiveTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_InclusiveTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property [Data_state]() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_InclusiveTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_InclusiveTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsHenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Henkou_kbnColumn)
    End Function
    
    Public Function IsGroup_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Group_noColumn)
    End Function
    
    Public Function IsMaster_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Master_codeColumn)
    End Function
    
    Public Function IsMaster_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Master_nameColumn)
    End Function
    
    Public Function IsOther1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Other1Column)
    End Function
    
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Henkou_dateColumn)
    End Function
    
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Haishi_dateColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.End_dateColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InclusiveTable.Data_stateColumn)
    End Function
    
    Public Sub SetHenkou_kbnColumnNull()
        Me(Me.m_InclusiveTable.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetGroup_noColumnNull()
        Me(Me.m_InclusiveTable.Group_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_codeColumnNull()
        Me(Me.m_InclusiveTable.Master_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_nameColumnNull()
        Me(Me.m_InclusiveTable.Master_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther1ColumnNull()
        Me(Me.m_InclusiveTable.Other1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_InclusiveTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_InclusiveTable.Haishi_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_InclusiveTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_InclusiveTable.End_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_InclusiveTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_InclusiveTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_InclusiveTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_InclusiveTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_InclusiveTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
