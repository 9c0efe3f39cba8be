Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Prescription_contactRow
        Inherits Global.System.Data.DataRow
        
        Private m_Prescription_contactTable As Prescription_contactTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Prescription_contactTable = CType(Me.Table,Prescription_contactTable)
        End Sub
        
        Public Property Prescription_contact_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Prescription_contact_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Prescription_contact_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Examination_date As System.DateTime
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Examination_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Examination_dateColumn) = value
            End Set
        End Property
        
        Public Property Prescription_contact_seq As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Prescription_contact_seqColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Prescription_contact_seqColumn) = value
            End Set
        End Property
        
        Public Property Limit_date As System.DateTime
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Limit_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Limit_dateColumn) = value
            End Set
        End Property
        
        Public Property Docter_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Docter_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Docter_idColumn) = value
            End Set
        End Property
        
        Public Property Comment As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.CommentColumn),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.CommentColumn) = value
            End Set
        End Property
        
        Public Property Goods_name_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Goods_name_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Goods_name_r_1Column) = value
            End Set
        End Property
        
        Public Property Goods_name_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Goods_name_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Goods_name_l_1Column) = value
            End Set
        End Property
        
        Public Property Bc_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Bc_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Bc_r_1Column) = value
            End Set
        End Property
        
        Public Property Pwr_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Pwr_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Pwr_r_1Column) = value
            End Set
        End Property
        
        Public Property Size_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Size_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Size_r_1Column) = value
            End Set
        End Property
        
        Public Property Add_c_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Add_c_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Add_c_r_1Column) = value
            End Set
        End Property
        
        Public Property Ax_r_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Ax_r_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Ax_r_1Column) = value
            End Set
        End Property
        
        Public Property Bc_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Bc_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Bc_l_1Column) = value
            End Set
        End Property
        
        Public Property Pwr_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Pwr_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Pwr_l_1Column) = value
            End Set
        End Property
        
        Public Property Size_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Size_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Size_l_1Column) = value
            End Set
        End Property
        
        Public Property Add_c_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Add_c_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Add_c_l_1Column) = value
            End Set
        End Property
        
        Public Property Ax_l_1 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Ax_l_1Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Ax_l_1Column) = value
            End Set
        End Property
        
        Public Property Goods_name_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Goods_name_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Goods_name_r_2Column) = value
            End Set
        End Property
        
        Public Property Goods_name_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Goods_name_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Goods_name_l_2Column) = value
            End Set
        End Property
        
        Public Property Bc_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Bc_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Bc_r_2Column) = value
            End Set
        End Property
        
        Public Property Pwr_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Pwr_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Pwr_r_2Column) = value
            End Set
        End Property
        
        Public Property Size_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Size_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Size_r_2Column) = value
            End Set
        End Property
        
        Public Property Add_c_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Add_c_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Add_c_r_2Column) = value
            End Set
        End Property
        
        Public Property Ax_r_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Ax_r_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Ax_r_2Column) = value
            End Set
        End Property
        
        Public Property Bc_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Bc_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Bc_l_2Column) = value
            End Set
        End Property
        
        Public Property Pwr_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Pwr_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Pwr_l_2Column) = value
            End Set
        End Property
        
        Public Property Size_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Size_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Size_l_2Column) = value
            End Set
        End Property
        
        Public Property Add_c_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Add_c_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Add_c_l_2Column) = value
            End Set
        End Property
        
        Public Property Ax_l_2 As String
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Ax_l_2Column),String)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Ax_l_2Column) = value
            End Set
        End Property
        
        Public Property Base_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date As System.DateTime
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date As System.DateTime
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(Me.m_Prescription_contactTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_Prescription_contactTable.Data_stateColumn)),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Prescription_contactTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsPrescription_contact_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Prescription_contact_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Patient_idColumn)
        End Function
        
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Examination_dateColumn)
        End Function
        
        Public Function IsPrescription_contact_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Prescription_contact_seqColumn)
        End Function
        
        Public Function IsLimit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Limit_dateColumn)
        End Function
        
        Public Function IsDocter_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Docter_idColumn)
        End Function
        
        Public Function IsCommentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.CommentColumn)
        End Function
        
        Public Function IsGoods_name_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Goods_name_r_1Column)
        End Function
        
        Public Function IsGoods_name_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Goods_name_l_1Column)
        End Function
        
        Public Function IsBc_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Bc_r_1Column)
        End Function
        
        Public Function IsPwr_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Pwr_r_1Column)
        End Function
        
        Public Function IsSize_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Size_r_1Column)
        End Function
        
        Public Function IsAdd_c_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Add_c_r_1Column)
        End Function
        
        Public Function IsAx_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Ax_r_1Column)
        End Function
        
        Public Function IsBc_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Bc_l_1Column)
        End Function
        
        Public Function IsPwr_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Pwr_l_1Column)
        End Function
        
        Public Function IsSize_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Size_l_1Column)
        End Function
        
        Public Function IsAdd_c_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Add_c_l_1Column)
        End Function
        
        Public Function IsAx_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Ax_l_1Column)
        End Function
        
        Public Function IsGoods_name_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Goods_name_r_2Column)
        End Function
        
        Public Function IsGoods_name_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Goods_name_l_2Column)
        End Function
        
        Public Function IsBc_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Bc_r_2Column)
        End Function
        
        Public Function IsPwr_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Pwr_r_2Column)
        End Function
        
        Public Function IsSize_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Size_r_2Column)
        End Function
        
        Public Function IsAdd_c_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Add_c_r_2Column)
        End Function
        
        Public Function IsAx_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Ax_r_2Column)
        End Function
        
        Public Function IsBc_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Bc_l_2Column)
        End Function
        
        Public Function IsPwr_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Pwr_l_2Column)
        End Function
        
        Public Function IsSize_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Size_l_2Column)
        End Function
        
        Public Function IsAdd_c_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Add_c_l_2Column)
        End Function
        
        Public Function IsAx_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Ax_l_2Column)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_contactTable.Data_stateColumn)
        End Function
        
        Public Sub SetPrescription_contact_idColumnNull()
            Me(Me.m_Prescription_contactTable.Prescription_contact_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Prescription_contactTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Prescription_contactTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPrescription_contact_seqColumnNull()
            Me(Me.m_Prescription_contactTable.Prescription_contact_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLimit_dateColumnNull()
            Me(Me.m_Prescription_contactTable.Limit_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDocter_idColumnNull()
            Me(Me.m_Prescription_contactTable.Docter_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCommentColumnNull()
            Me(Me.m_Prescription_contactTable.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_name_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Goods_name_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_name_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Goods_name_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBc_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Bc_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPwr_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Pwr_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSize_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Size_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_c_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Add_c_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAx_r_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Ax_r_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBc_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Bc_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPwr_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Pwr_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSize_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Size_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_c_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Add_c_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAx_l_1ColumnNull()
            Me(Me.m_Prescription_contactTable.Ax_l_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_name_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Goods_name_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_name_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Goods_name_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBc_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Bc_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPwr_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Pwr_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSize_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Size_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_c_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Add_c_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAx_r_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Ax_r_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBc_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Bc_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPwr_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Pwr_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSize_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Size_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_c_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Add_c_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAx_l_2ColumnNull()
            Me(Me.m_Prescription_contactTable.Ax_l_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Prescription_contactTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Prescription_contactTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Prescription_contactTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Prescription_contactTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Prescription_contactTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Prescription_contactTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
