Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Revolt4Row
    Inherits System.Data.DataRow
    
    Private m_Revolt4Table As Revolt4Table
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Revolt4Table = CType(Me.Table,Revolt4Table)
    End Sub
    
    Public Property Henkou_kbn() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Henkou_kbnColumn),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Henkou_kbnColumn) = value
        End Set
    End Property
    
    Public Property Master_code1() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Master_code1Column),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Master_code1Column) = value
        End Set
    End Property
    
    Public Property Master_name1() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Master_name1Column),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Master_name1Column) = value
        End Set
    End Property
    
    Public Property Master_code2() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Master_code2Column),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Master_code2Column) = value
        End Set
    End Property
    
    Public Property Master_name2() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Master_name2Column),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Master_name2Column) = value
        End Set
    End Property
    
    Public Property Revolt_kbn() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Revolt_kbnColumn),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Revolt_kbnColumn) = value
        End Set
    End Property
    
    Public Property Special_case() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Special_caseColumn),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Special_caseColumn) = value
        End Set
    End Property
    
    Public Property Other1() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Other1Column),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Other1Column) = value
        End Set
    End Property
    
    Public Property Henkou_date() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Henkou_dateColumn),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Henkou_dateColumn) = value
        End Set
    End Property
    
    Public Property Haishi_date() As String
        Get
            Return CType(Me(Me.m_Revolt4Table.Haishi_dateColumn),String)
        End Get
        Set
            Me(Me.m_Revolt4Table.Haishi_dateColumn) = value
        End Set
    End Property
    
    Public Property Start_date() As Date
        Get
            Return CType(Me(Me.m_Revolt4Table.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Revolt4Table.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Revolt4Table.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Revolt4Table.End_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Revolt4Table.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Revolt4Table.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt4Table.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Revolt4Table.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Revolt4Table.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Revolt4Table.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Revolt4Table.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Revolt4Table.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Revolt4Table.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Revolt4Table.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsHenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Henkou_kbnColumn)
    End Function
    
    Public Function IsMaster_code1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Master_code1Column)
    End Function
    
    Public Function IsMaster_name1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Master_name1Column)
    End Function
    
    Public Function IsMaster_code2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Master_code2Column)
    End Function
    
    Public Function IsMaster_name2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Master_name2Column)
    End Function
    
    Public Function IsRevolt_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Revolt_kbnColumn)
    End Function
    
    Public Function IsSpecial_caseColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Special_caseColumn)
    End Function
    
    Public Function IsOther1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Other1Column)
    End Function
    
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Henkou_dateColumn)
    End Function
    
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Haishi_dateColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.End_dateColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Revolt4Table.Data_stateColumn)
    End Function
    
    Public Sub SetHenkou_kbnColumnNull()
        Me(Me.m_Revolt4Table.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_code1ColumnNull()
        Me(Me.m_Revolt4Table.Master_code1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_name1ColumnNull()
        Me(Me.m_Revolt4Table.Master_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_code2ColumnNull()
        Me(Me.m_Revolt4Table.Master_code2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_name2ColumnNull()
        Me(Me.m_Revolt4Table.Master_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRevolt_kbnColumnNull()
        Me(Me.m_Revolt4Table.Revolt_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_caseColumnNull()
        Me(Me.m_Revolt4Table.Special_caseColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther1ColumnNull()
        Me(Me.m_Revolt4Table.Other1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_Revolt4Table.Henkou_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_Revolt4Table.Haishi_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Revolt4Table.Start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Revolt4Table.End_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Revolt4Table.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Revolt4Table.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Revolt4Table.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Revolt4Table.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Revolt4Table.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class RyohoRow
    Inherits System.Data.DataRow
    
    Private m_RyohoTable As RyohoTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_RyohoTable = CType(Me.Table,RyohoTable)
    End Sub
    
    Public Property Ryoho_code() As String
        Get
            Return CType(Me(Me.m_RyohoTable.Ryoho_codeColumn),String)
        End Get
        Set
            Me(Me.m_RyohoTable.Ryoho_codeColumn) = value
        End Set
    End Property
    
    Public Property Ryoho_mei() As String
        Get
            Return CType(Me(Me.m_RyohoTable.Ryoho_meiColumn),String)
        End Get
        Set
            Me(Me.m_RyohoTable.Ryoho_meiColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_RyohoTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_RyohoTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_RyohoTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_RyohoTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_RyohoTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_RyohoTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_RyohoTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_RyohoTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_RyohoTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_RyohoTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_RyohoTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_RyohoTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsRyoho_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Ryoho_codeColumn)
    End Function
    
    Public Function IsRyoho_meiColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Ryoho_meiColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_RyohoTable.Data_stateColumn)
    End Function
    
    Public Sub SetRyoho_codeColumnNull()
        Me(Me.m_RyohoTable.Ryoho_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRyoho_meiColumnNull()
        Me(Me.m_RyohoTable.Ryoho_meiColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_RyohoTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_RyohoTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_RyohoTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_RyohoTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_RyohoTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_RyohoTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class SalerRow
    Inherits System.Data.DataRow
    
    Private m_SalerTable As SalerTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_SalerTable = CType(Me.Table,SalerTable)
    End Sub
    
    Public Property Saler_id() As Integer
        Get
            Return CType(Me(Me.m_SalerTable.Saler_idColumn),Integer)
        End Get
        Set
            Me(Me.m_SalerTable.Saler_idColumn) = value
        End Set
    End Property
    
    Public Property Saler_name() As String
        Get
            Return CType(Me(Me.m_SalerTable.Saler_nameColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.Saler_nameColumn) = value
        End Set
    End Property
    
    Public Property Zipcode() As String
        Get
            Return CType(Me(Me.m_SalerTable.ZipcodeColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.ZipcodeColumn) = value
        End Set
    End Property
    
    Public Property Address1() As String
        Get
            Return CType(Me(Me.m_SalerTable.Address1Column),String)
        End Get
        Set
            Me(Me.m_SalerTable.Address1Column) = value
        End Set
    End Property
    
    Public Property Address2() As String
        Get
            Return CType(Me(Me.m_SalerTable.Address2Column),String)
        End Get
        Set
            Me(Me.m_SalerTable.Address2Column) = value
        End Set
    End Property
    
    Public Property Phone() As String
        Get
            Return CType(Me(Me.m_SalerTable.PhoneColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.PhoneColumn) = value
        End Set
    End Property
    
    Public Property Fax() As String
        Get
            Return CType(Me(Me.m_SalerTable.FaxColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.FaxColumn) = value
        End Set
    End Property
    
    Public Property Charge_section() As String
        Get
            Return CType(Me(Me.m_SalerTable.Charge_sectionColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.Charge_sectionColumn) = value
        End Set
    End Property
    
    Public Property Charge_name() As String
        Get
            Return CType(Me(Me.m_SalerTable.Charge_nameColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.Charge_nameColumn) = value
        End Set
    End Property
    
    Public Property Email_address() As String
        Get
            Return CType(Me(Me.m_SalerTable.Email_addressColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.Email_addressColumn) = value
        End Set
    End Property
    
    Public Property Remark() As String
        Get
            Return CType(Me(Me.m_SalerTable.RemarkColumn),String)
        End Get
        Set
            Me(Me.m_SalerTable.RemarkColumn) = value
        End Set
    End Property
    
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_SalerTable.SeqColumn),Integer)
        End Get
        Set
            Me(Me.m_SalerTable.SeqColumn) = value
        End Set
    End Property
    
    Public Property Expire_date() As Date
        Get
            Return CType(Me(Me.m_SalerTable.Expire_dateColumn),Date)
        End Get
        Set
            Me(Me.m_SalerTable.Expire_dateColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_SalerTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_SalerTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_SalerTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_SalerTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_SalerTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_SalerTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_SalerTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_SalerTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_SalerTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_SalerTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_SalerTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_SalerTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsSaler_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Saler_idColumn)
    End Function
    
    Public Function IsSaler_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Saler_nameColumn)
    End Function
    
    Public Function IsZipcodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.ZipcodeColumn)
    End Function
    
    Public Function IsAddress1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Address1Column)
    End Function
    
    Public Function IsAddress2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Address2Column)
    End Function
    
    Public Function IsPhoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.PhoneColumn)
    End Function
    
    Public Function IsFaxColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.FaxColumn)
    End Function
    
    Public Function IsCharge_sectionColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Charge_sectionColumn)
    End Function
    
    Public Function IsCharge_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Charge_nameColumn)
    End Function
    
    Public Function IsEmail_addressColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Email_addressColumn)
    End Function
    
    Public Function IsRemarkColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.RemarkColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.SeqColumn)
    End Function
    
    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Expire_dateColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_SalerTable.Data_stateColumn)
    End Function
    
    Public Sub SetSaler_idColumnNull()
        Me(Me.m_SalerTable.Saler_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSaler_nameColumnNull()
        Me(Me.m_SalerTable.Saler_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZipcodeColumnNull()
        Me(Me.m_SalerTable.ZipcodeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress1ColumnNull()
        Me(Me.m_SalerTable.Address1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress2ColumnNull()
        Me(Me.m_SalerTable.Address2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPhoneColumnNull()
        Me(Me.m_SalerTable.PhoneColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFaxColumnNull()
        Me(Me.m_SalerTable.FaxColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCharge_sectionColumnNull()
        Me(Me.m_SalerTable.Charge_sectionColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCharge_nameColumnNull()
        Me(Me.m_SalerTable.Charge_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEmail_addressColumnNull()
        Me(Me.m_SalerTable.Email_addressColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRemarkColumnNull()
        Me(Me.m_SalerTable.RemarkColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSeqColumnNull()
        Me(Me.m_SalerTable.SeqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_SalerTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_SalerTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_SalerTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_SalerTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_SalerTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_SalerTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_SalerTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
