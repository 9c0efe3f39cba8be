Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Server_infoRow
        Inherits Global.System.Data.DataRow
        
        Private m_Server_infoTable As Server_infoTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Server_infoTable = CType(Me.Table,Server_infoTable)
        End Sub
        
        Public Property Server_info_id() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.Server_info_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.Server_info_idColumn) = value
            End Set
        End Property
        
        Public Property Server_info_name() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Server_info_nameColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Server_info_nameColumn) = value
            End Set
        End Property
        
        Public Property Db_dsn() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_dsnColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_dsnColumn) = value
            End Set
        End Property
        
        Public Property Db_server() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_serverColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_serverColumn) = value
            End Set
        End Property
        
        Public Property Db_name() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_nameColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_nameColumn) = value
            End Set
        End Property
        
        Public Property Db_port() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_portColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_portColumn) = value
            End Set
        End Property
        
        Public Property Db_uid() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_uidColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_uidColumn) = value
            End Set
        End Property
        
        Public Property Db_pwd() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Db_pwdColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Db_pwdColumn) = value
            End Set
        End Property
        
        Public Property Cachedir() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.CachedirColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.CachedirColumn) = value
            End Set
        End Property
        
        Public Property Endpoint_address() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Endpoint_addressColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Endpoint_addressColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Extra_path() As String
            Get
                Return CType(Me(Me.m_Server_infoTable.Extra_pathColumn),String)
            End Get
            Set
                Me(Me.m_Server_infoTable.Extra_pathColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Server_infoTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Server_infoTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Server_infoTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Server_infoTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Server_infoTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Server_infoTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Server_infoTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Server_infoTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsServer_info_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Server_info_idColumn)
        End Function
        
        Public Function IsServer_info_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Server_info_nameColumn)
        End Function
        
        Public Function IsDb_dsnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_dsnColumn)
        End Function
        
        Public Function IsDb_serverColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_serverColumn)
        End Function
        
        Public Function IsDb_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_nameColumn)
        End Function
        
        Public Function IsDb_portColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_portColumn)
        End Function
        
        Public Function IsDb_uidColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_uidColumn)
        End Function
        
        Public Function IsDb_pwdColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Db_pwdColumn)
        End Function
        
        Public Function IsCachedirColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.CachedirColumn)
        End Function
        
        Public Function IsEndpoint_addressColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Endpoint_addressColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.SeqColumn)
        End Function
        
        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Extra_pathColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Server_infoTable.Data_stateColumn)
        End Function
        
        Public Sub SetServer_info_idColumnNull()
            Me(Me.m_Server_infoTable.Server_info_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetServer_info_nameColumnNull()
            Me(Me.m_Server_infoTable.Server_info_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_dsnColumnNull()
            Me(Me.m_Server_infoTable.Db_dsnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_serverColumnNull()
            Me(Me.m_Server_infoTable.Db_serverColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_nameColumnNull()
            Me(Me.m_Server_infoTable.Db_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_portColumnNull()
            Me(Me.m_Server_infoTable.Db_portColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_uidColumnNull()
            Me(Me.m_Server_infoTable.Db_uidColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDb_pwdColumnNull()
            Me(Me.m_Server_infoTable.Db_pwdColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCachedirColumnNull()
            Me(Me.m_Server_infoTable.CachedirColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEndpoint_addressColumnNull()
            Me(Me.m_Server_infoTable.Endpoint_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Server_infoTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExtra_pathColumnNull()
            Me(Me.m_Server_infoTable.Extra_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Server_infoTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Server_infoTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Server_infoTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Server_infoTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Server_infoTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Server_infoTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Sex_kinki_viewRow
        Inherits Global.System.Data.DataRow
        
        Private m_Sex_kinki_viewTable As Sex_kinki_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Sex_kinki_viewTable = CType(Me.Table,Sex_kinki_viewTable)
        End Sub
        
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_Sex_kinki_viewTable.Drug_codeColumn),String)
            End Get
            Set
                Me(Me.m_Sex_kinki_viewTable.Drug_codeColumn) = value
            End Set
        End Property
        
        Public Property Drug_name() As String
            Get
                Return CType(Me(Me.m_Sex_kinki_viewTable.Drug_nameColumn),String)
            End Get
            Set
                Me(Me.m_Sex_kinki_viewTable.Drug_nameColumn) = value
            End Set
        End Property
        
        Public Property Sex_distinction() As String
            Get
                Return CType(Me(Me.m_Sex_kinki_viewTable.Sex_distinctionColumn),String)
            End Get
            Set
                Me(Me.m_Sex_kinki_viewTable.Sex_distinctionColumn) = value
            End Set
        End Property
        
        Public Property Kwd_prm_code() As String
            Get
                Return CType(Me(Me.m_Sex_kinki_viewTable.Kwd_prm_codeColumn),String)
            End Get
            Set
                Me(Me.m_Sex_kinki_viewTable.Kwd_prm_codeColumn) = value
            End Set
        End Property
        
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sex_kinki_viewTable.Drug_codeColumn)
        End Function
        
        Public Function IsDrug_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sex_kinki_viewTable.Drug_nameColumn)
        End Function
        
        Public Function IsSex_distinctionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sex_kinki_viewTable.Sex_distinctionColumn)
        End Function
        
        Public Function IsKwd_prm_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Sex_kinki_viewTable.Kwd_prm_codeColumn)
        End Function
        
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_Sex_kinki_viewTable.Drug_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDrug_nameColumnNull()
            Me(Me.m_Sex_kinki_viewTable.Drug_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSex_distinctionColumnNull()
            Me(Me.m_Sex_kinki_viewTable.Sex_distinctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetKwd_prm_codeColumnNull()
            Me(Me.m_Sex_kinki_viewTable.Kwd_prm_codeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Shift_viewRow
        Inherits Global.System.Data.DataRow
        
        Private m_Shift_viewTable As Shift_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Shift_viewTable = CType(Me.Table,Shift_viewTable)
        End Sub
        
        Public Property Data_id() As Integer
            Get
                Return CType(Me(Me.m_Shift_viewTable.Data_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Shift_viewTable.Data_idColumn) = value
            End Set
        End Property
        
        Public Property Shift_id() As Integer
            Get
                Return CType(Me(Me.m_Shift_viewTable.Shift_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Shift_viewTable.Shift_idColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Shift_viewTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Shift_viewTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Shift_viewTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Shift_viewTable.End_dateColumn) = value
            End Set
        End Property
        
        Public Function IsData_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Shift_viewTable.Data_idColumn)
        End Function
        
        Public Function IsShift_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Shift_viewTable.Shift_idColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Shift_viewTable.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Shift_viewTable.End_dateColumn)
        End Function
        
        Public Sub SetData_idColumnNull()
            Me(Me.m_Shift_viewTable.Data_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetShift_idColumnNull()
            Me(Me.m_Shift_viewTable.Shift_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Shift_viewTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Shift_viewTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class ShiftRow
        Inherits Global.System.Data.DataRow
        
        Private m_ShiftTable As ShiftTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_ShiftTable = CType(Me.Table,ShiftTable)
        End Sub
        
        Public Property Shift_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Shift_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Shift_idColumn) = value
            End Set
        End Property
        
        Public Property Shift_name() As String
            Get
                Return CType(Me(Me.m_ShiftTable.Shift_nameColumn),String)
            End Get
            Set
                Me(Me.m_ShiftTable.Shift_nameColumn) = value
            End Set
        End Property
        
        Public Property Short_name() As String
            Get
                Return CType(Me(Me.m_ShiftTable.Short_nameColumn),String)
            End Get
            Set
                Me(Me.m_ShiftTable.Short_nameColumn) = value
            End Set
        End Property
        
        Public Property Start_time() As String
            Get
                Return CType(Me(Me.m_ShiftTable.Start_timeColumn),String)
            End Get
            Set
                Me(Me.m_ShiftTable.Start_timeColumn) = value
            End Set
        End Property
        
        Public Property End_time() As String
            Get
                Return CType(Me(Me.m_ShiftTable.End_timeColumn),String)
            End Get
            Set
                Me(Me.m_ShiftTable.End_timeColumn) = value
            End Set
        End Property
        
        Public Property Back_color() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Back_colorColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Back_colorColumn) = value
            End Set
        End Property
        
        Public Property Fore_color() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Fore_colorColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Fore_colorColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_ShiftTable.Expire_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ShiftTable.Expire_dateColumn) = value
            End Set
        End Property
        
        Public Property Accounting_unit_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Accounting_unit_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Accounting_unit_idColumn) = value
            End Set
        End Property
        
        Public Property Ex_base_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Ex_base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Ex_base_idColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_ShiftTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ShiftTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_ShiftTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ShiftTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_ShiftTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ShiftTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_ShiftTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_ShiftTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsShift_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Shift_idColumn)
        End Function
        
        Public Function IsShift_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Shift_nameColumn)
        End Function
        
        Public Function IsShort_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Short_nameColumn)
        End Function
        
        Public Function IsStart_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Start_timeColumn)
        End Function
        
        Public Function IsEnd_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.End_timeColumn)
        End Function
        
        Public Function IsBack_colorColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Back_colorColumn)
        End Function
        
        Public Function IsFore_colorColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Fore_colorColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.SeqColumn)
        End Function
        
        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Expire_dateColumn)
        End Function
        
        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Accounting_unit_idColumn)
        End Function
        
        Public Function IsEx_base_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Ex_base_idColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ShiftTable.Data_stateColumn)
        End Function
        
        Public Sub SetShift_idColumnNull()
            Me(Me.m_ShiftTable.Shift_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetShift_nameColumnNull()
            Me(Me.m_ShiftTable.Shift_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetShort_nameColumnNull()
            Me(Me.m_ShiftTable.Short_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_timeColumnNull()
            Me(Me.m_ShiftTable.Start_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_timeColumnNull()
            Me(Me.m_ShiftTable.End_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBack_colorColumnNull()
            Me(Me.m_ShiftTable.Back_colorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFore_colorColumnNull()
            Me(Me.m_ShiftTable.Fore_colorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_ShiftTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_ShiftTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_ShiftTable.Accounting_unit_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEx_base_idColumnNull()
            Me(Me.m_ShiftTable.Ex_base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_ShiftTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_ShiftTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_ShiftTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_ShiftTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_ShiftTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_ShiftTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
