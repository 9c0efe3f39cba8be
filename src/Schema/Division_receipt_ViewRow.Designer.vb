Option Strict Off
Option Explicit On

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()>
Public Class Division_receipt_ViewRow
	Inherits System.Data.DataRow
	
    Private m_Division_receipt_ViewTable As Division_receipt_ViewTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Division_receipt_ViewTable = CType(Me.Table,Division_receipt_ViewTable)
    End Sub


    Public Property Division_receipt_id() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Division_receipt_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Division_receipt_idColumn) = value
        End Set
    End Property
    
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Division_receipt_sum_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Division_receipt_sum_idColumn) = value
        End Set
    End Property
    
    Public Property Zainum() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.ZainumColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.ZainumColumn) = value
        End Set
    End Property
    
    Public Property Rennum() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.RennumColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.RennumColumn) = value
        End Set
    End Property
    
    Public Property Division_category() As FENDAZA.Common.EnumsReceipt.divisionCategory
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Division_categoryColumn),FENDAZA.Common.EnumsReceipt.divisionCategory)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Division_categoryColumn) = value
        End Set
    End Property
    
    Public Property Syoho_kbn() As FENDAZA.Common.Enums.ShohoKbn
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Syoho_kbnColumn),FENDAZA.Common.Enums.ShohoKbn)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Syoho_kbnColumn) = value
        End Set
    End Property
    
    Public Property Division_code() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Division_codeColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Division_codeColumn) = value
        End Set
    End Property
    
    Public Property Treatment_user_name() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Treatment_user_nameColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Treatment_user_nameColumn) = value
        End Set
    End Property
    
    Public Property Master_code() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Master_codeColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Master_codeColumn) = value
        End Set
    End Property
    
    Public Property Master_kind() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Master_kindColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Master_kindColumn) = value
        End Set
    End Property
    
    Public Property Suryo() As Decimal
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.SuryoColumn),Decimal)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.SuryoColumn) = value
        End Set
    End Property
    
    Public Property AUTO_KBN() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.AUTO_KBNColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.AUTO_KBNColumn) = value
        End Set
    End Property
    
    Public Property Tensu_discrimination() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Tensu_discriminationColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Tensu_discriminationColumn) = value
        End Set
    End Property
    
    Public Property Tensu() As Decimal
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.TensuColumn),Decimal)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.TensuColumn) = value
        End Set
    End Property
    
    Public Property Input_comment() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Input_commentColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Input_commentColumn) = value
        End Set
    End Property
    
    Public Property Input_1() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Input_1Column),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Input_1Column) = value
        End Set
    End Property
    
    Public Property Input_2() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Input_2Column),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Input_2Column) = value
        End Set
    End Property
    
    Public Property Input_3() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Input_3Column),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Input_3Column) = value
        End Set
    End Property
    
    Public Property Input_4() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Input_4Column),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Input_4Column) = value
        End Set
    End Property
    
    Public Property Start_date() As Date
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.End_dateColumn) = value
        End Set
    End Property
    
    Public Property Medical_name() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Medical_nameColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Medical_nameColumn) = value
        End Set
    End Property
    
    Public Property Medical_no() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Medical_noColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Medical_noColumn) = value
        End Set
    End Property
    
    Public Property Kikaku_name() As String
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Kikaku_nameColumn),String)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Kikaku_nameColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Division_receipt_ViewTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Division_receipt_ViewTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsDivision_receipt_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Division_receipt_idColumn)
    End Function
    
    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Division_receipt_sum_idColumn)
    End Function
    
    Public Function IsZainumColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.ZainumColumn)
    End Function
    
    Public Function IsRennumColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.RennumColumn)
    End Function
    
    Public Function IsDivision_categoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Division_categoryColumn)
    End Function
    
    Public Function IsSyoho_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Syoho_kbnColumn)
    End Function
    
    Public Function IsDivision_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Division_codeColumn)
    End Function
    
    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Treatment_user_nameColumn)
    End Function
    
    Public Function IsMaster_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Master_codeColumn)
    End Function
    
    Public Function IsMaster_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Master_kindColumn)
    End Function
    
    Public Function IsSuryoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.SuryoColumn)
    End Function
    
    Public Function IsAUTO_KBNColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.AUTO_KBNColumn)
    End Function
    
    Public Function IsTensu_discriminationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Tensu_discriminationColumn)
    End Function
    
    Public Function IsTensuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.TensuColumn)
    End Function
    
    Public Function IsInput_commentColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Input_commentColumn)
    End Function
    
    Public Function IsInput_1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Input_1Column)
    End Function
    
    Public Function IsInput_2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Input_2Column)
    End Function
    
    Public Function IsInput_3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Input_3Column)
    End Function
    
    Public Function IsInput_4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Input_4Column)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.End_dateColumn)
    End Function
    
    Public Function IsMedical_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Medical_nameColumn)
    End Function
    
    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Medical_noColumn)
    End Function
    
    Public Function IsKikaku_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Kikaku_nameColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Division_receipt_ViewTable.Data_stateColumn)
    End Function
    
    Public Sub SetDivision_receipt_idColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Division_receipt_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_receipt_sum_idColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZainumColumnNull()
        Me(Me.m_Division_receipt_ViewTable.ZainumColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRennumColumnNull()
        Me(Me.m_Division_receipt_ViewTable.RennumColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_categoryColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Division_categoryColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSyoho_kbnColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Syoho_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_codeColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Division_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_user_nameColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Treatment_user_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_codeColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Master_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMaster_kindColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Master_kindColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSuryoColumnNull()
        Me(Me.m_Division_receipt_ViewTable.SuryoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAUTO_KBNColumnNull()
        Me(Me.m_Division_receipt_ViewTable.AUTO_KBNColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTensu_discriminationColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Tensu_discriminationColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTensuColumnNull()
        Me(Me.m_Division_receipt_ViewTable.TensuColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_commentColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Input_commentColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_1ColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Input_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_2ColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Input_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_3ColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Input_3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInput_4ColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Input_4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Division_receipt_ViewTable.End_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_nameColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Medical_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetKikaku_nameColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Kikaku_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Division_receipt_ViewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
