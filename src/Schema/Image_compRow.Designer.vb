Namespace Schema
<System.Diagnostics.DebuggerStepThrough()>
Public Class Image_compRow
    Inherits System.Data.DataRow

    Private m_Image_compTable As Image_compTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Image_compTable = CType(Me.Table, Image_compTable)
    End Sub
    
    Public Property [Image_comp_id]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.Image_comp_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.Image_comp_idColumn) = value
        End Set
    End Property
    
    Public Property [Title]() As String
        Get
            Return CType(Me(Me.m_Image_compTable.TitleColumn),String)
        End Get
        Set
            Me(Me.m_Image_compTable.TitleColumn) = value
        End Set
    End Property
    
    Public Property [Patient_id]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property [Cols]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.ColsColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.ColsColumn) = value
        End Set
    End Property
    
    Public Property [Rows]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.RowsColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.RowsColumn) = value
        End Set
    End Property
    
    Public Property [Base_id]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property [Create_date]() As Date
        Get
            Return CType(Me(Me.m_Image_compTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Image_compTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property [Create_user_id]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property [Update_date]() As Date
        Get
            Return CType(Me(Me.m_Image_compTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Image_compTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property [Update_user_id]() As Integer
        Get
            Return CType(Me(Me.m_Image_compTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Image_compTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property [Data_state]() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Image_compTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Image_compTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsImage_comp_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Image_comp_idColumn)
    End Function
    
    Public Function IsTitleColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.TitleColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Patient_idColumn)
    End Function
    
    Public Function IsColsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.ColsColumn)
    End Function
    
    Public Function IsRowsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.RowsColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Image_compTable.Data_stateColumn)
    End Function
    
    Public Sub SetImage_comp_idColumnNull()
        Me(Me.m_Image_compTable.Image_comp_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTitleColumnNull()
        Me(Me.m_Image_compTable.TitleColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Image_compTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetColsColumnNull()
        Me(Me.m_Image_compTable.ColsColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRowsColumnNull()
        Me(Me.m_Image_compTable.RowsColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Image_compTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Image_compTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Image_compTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Image_compTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Image_compTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Image_compTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
