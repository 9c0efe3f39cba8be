Option Strict Off
Option Explicit On


Namespace Schema
Partial Public Class Insurance_combiDataSet
    Inherits System.Data.DataSet
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class Insurance_combiRow
    Inherits System.Data.DataRow

    Private m_Insurance_combiTable As Insurance_combiTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Insurance_combiTable = CType(Me.Table, Insurance_combiTable)
    End Sub

    Public Property Insurance_combi_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Insurance_combi_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Insurance_combi_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Insurance_combi_seq() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Insurance_combi_seqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Insurance_combi_seqColumn) = value
        End Set
    End Property

    Public Property Primary_patient_insurance_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Primary_patient_insurance_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Primary_patient_insurance_idColumn) = value
        End Set
    End Property

    Public Property Patient_public_money_id1() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Patient_public_money_id1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Patient_public_money_id1Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id2() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Patient_public_money_id2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Patient_public_money_id2Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id3() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Patient_public_money_id3Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Patient_public_money_id3Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id4() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Patient_public_money_id4Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Patient_public_money_id4Column) = value
        End Set
    End Property

    Public Property Application_start_date() As Date
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Application_start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Insurance_combiTable.Application_start_dateColumn) = value
        End Set
    End Property

    Public Property Application_end_date() As Date
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Application_end_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Insurance_combiTable.Application_end_dateColumn) = value
        End Set
    End Property

    Public Property Display() As String
        Get
            Return CType(Me(Me.m_Insurance_combiTable.DisplayColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Insurance_combiTable.DisplayColumn) = value
        End Set
    End Property

    Public Property Delete_kbn() As String
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Delete_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Insurance_combiTable.Delete_kbnColumn) = value
        End Set
    End Property

    Public Property Insurance_kind() As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Insurance_kindColumn), Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
            Me(Me.m_Insurance_combiTable.Insurance_kindColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Insurance_combiTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Insurance_combiTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Insurance_combiTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Insurance_combiTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Insurance_combiTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Insurance_combi_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Patient_idColumn)
    End Function

    Public Function IsInsurance_combi_seqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Insurance_combi_seqColumn)
    End Function

    Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Primary_patient_insurance_idColumn)
    End Function

    Public Function IsPatient_public_money_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Patient_public_money_id1Column)
    End Function

    Public Function IsPatient_public_money_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Patient_public_money_id2Column)
    End Function

    Public Function IsPatient_public_money_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Patient_public_money_id3Column)
    End Function

    Public Function IsPatient_public_money_id4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Patient_public_money_id4Column)
    End Function

    Public Function IsApplication_start_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Application_start_dateColumn)
    End Function

    Public Function IsApplication_end_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Application_end_dateColumn)
    End Function

    Public Function IsDisplayColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.DisplayColumn)
    End Function

    Public Function IsDelete_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Delete_kbnColumn)
    End Function

    Public Function IsInsurance_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Insurance_kindColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Insurance_combiTable.Data_stateColumn)
    End Function

    Public Sub SetInsurance_combi_idColumnNull()
        Me(Me.m_Insurance_combiTable.Insurance_combi_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Insurance_combiTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_combi_seqColumnNull()
        Me(Me.m_Insurance_combiTable.Insurance_combi_seqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPrimary_patient_insurance_idColumnNull()
        Me(Me.m_Insurance_combiTable.Primary_patient_insurance_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id1ColumnNull()
        Me(Me.m_Insurance_combiTable.Patient_public_money_id1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id2ColumnNull()
        Me(Me.m_Insurance_combiTable.Patient_public_money_id2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id3ColumnNull()
        Me(Me.m_Insurance_combiTable.Patient_public_money_id3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id4ColumnNull()
        Me(Me.m_Insurance_combiTable.Patient_public_money_id4Column) = System.Convert.DBNull
    End Sub

    Public Sub SetApplication_start_dateColumnNull()
        Me(Me.m_Insurance_combiTable.Application_start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetApplication_end_dateColumnNull()
        Me(Me.m_Insurance_combiTable.Application_end_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisplayColumnNull()
        Me(Me.m_Insurance_combiTable.DisplayColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDelete_kbnColumnNull()
        Me(Me.m_Insurance_combiTable.Delete_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_kindColumnNull()
        Me(Me.m_Insurance_combiTable.Insurance_kindColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Insurance_combiTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Insurance_combiTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Insurance_combiTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Insurance_combiTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Insurance_combiTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Insurance_combiTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

Namespace Insurance_combiDataSetTableAdapters
End Namespace
End Namespace
