Namespace Schema
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Tekio_rece_shu_viewRow
        Inherits Global.System.Data.DataRow
        
        Private m_Tekio_rece_shu_viewTable As Tekio_rece_shu_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Tekio_rece_shu_viewTable = CType(Me.Table,Tekio_rece_shu_viewTable)
        End Sub
        
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_shu_viewTable.Drug_codeColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_shu_viewTable.Drug_codeColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_code_shu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_code_shuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_code_shuColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_matching_shu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_matching_shuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_matching_shuColumn) = value
            End Set
        End Property
        
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_shu_viewTable.Drug_codeColumn)
        End Function
        
        Public Function IsWrd_rece_code_shuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_code_shuColumn)
        End Function
        
        Public Function IsWrd_rece_matching_shuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_matching_shuColumn)
        End Function
        
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_Tekio_rece_shu_viewTable.Drug_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_code_shuColumnNull()
            Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_code_shuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_matching_shuColumnNull()
            Me(Me.m_Tekio_rece_shu_viewTable.Wrd_rece_matching_shuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Tekio_rece_link_level_viewRow
        Inherits Global.System.Data.DataRow
        
        Private m_Tekio_rece_link_level_viewTable As Tekio_rece_link_level_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Tekio_rece_link_level_viewTable = CType(Me.Table,Tekio_rece_link_level_viewTable)
        End Sub
        
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_link_level_viewTable.Drug_codeColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_link_level_viewTable.Drug_codeColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_code_shu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_shuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_shuColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_code_jyu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_jyuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_jyuColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_matching_shu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_shuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_shuColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_matching_jyu() As String
            Get
                Return CType(Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_jyuColumn),String)
            End Get
            Set
                Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_jyuColumn) = value
            End Set
        End Property
        
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_link_level_viewTable.Drug_codeColumn)
        End Function
        
        Public Function IsWrd_rece_code_shuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_shuColumn)
        End Function
        
        Public Function IsWrd_rece_code_jyuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_jyuColumn)
        End Function
        
        Public Function IsWrd_rece_matching_shuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_shuColumn)
        End Function
        
        Public Function IsWrd_rece_matching_jyuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_jyuColumn)
        End Function
        
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_Tekio_rece_link_level_viewTable.Drug_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_code_shuColumnNull()
            Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_shuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_code_jyuColumnNull()
            Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_code_jyuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_matching_shuColumnNull()
            Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_shuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_matching_jyuColumnNull()
            Me(Me.m_Tekio_rece_link_level_viewTable.Wrd_rece_matching_jyuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
