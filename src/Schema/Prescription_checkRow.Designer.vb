Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Prescription_checkRow
    Inherits Global.System.Data.DataRow
    
    Private m_Prescription_checkTable As Prescription_checkTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Prescription_checkTable = CType(Me.Table,Prescription_checkTable)
    End Sub
    
    Public Property Prescription_check_id() As Integer
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Prescription_check_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Prescription_check_idColumn) = value
        End Set
    End Property
    
    Public Property Staff_id() As Integer
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Staff_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Staff_idColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_1_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_1_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_1_flagColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_2_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_2_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_2_flagColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_3_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_3_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_3_flagColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_4_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_4_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_4_flagColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_5_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_5_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_5_flagColumn) = value
        End Set
    End Property
    
    Public Property Incompatible_drugs_level_6_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_6_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_6_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_1_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_1_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_1_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_2_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_2_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_2_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_3_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_3_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_3_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_4_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_4_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_4_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_5_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_5_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_5_flagColumn) = value
        End Set
    End Property
    
    Public Property Contraindication_level_6_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Contraindication_level_6_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Contraindication_level_6_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_1_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_1_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_1_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_2_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_2_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_2_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_3_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_3_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_3_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_4_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_4_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_4_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_5_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_5_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_5_flagColumn) = value
        End Set
    End Property
    
    Public Property Target_age_level_6_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Target_age_level_6_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Target_age_level_6_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_1_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_1_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_1_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_2_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_2_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_2_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_3_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_3_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_3_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_4_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_4_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_4_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_5_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_5_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_5_flagColumn) = value
        End Set
    End Property
    
    Public Property Pregnancy_suckle_level_6_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_6_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_6_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_1_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_1_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_1_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_2_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_2_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_2_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_3_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_3_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_3_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_4_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_4_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_4_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_5_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_5_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_5_flagColumn) = value
        End Set
    End Property
    
    Public Property Sex_level_6_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Sex_level_6_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Sex_level_6_flagColumn) = value
        End Set
    End Property
    
    Public Property Teiou_byoumei_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Teiou_byoumei_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Teiou_byoumei_flagColumn) = value
        End Set
    End Property
    
    Public Property Dosage_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Dosage_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Dosage_flagColumn) = value
        End Set
    End Property
    
    Public Property Select_medical_save_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Select_medical_save_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Select_medical_save_flagColumn) = value
        End Set
    End Property
    
    Public Property Edit_medical_save_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Edit_medical_save_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Edit_medical_save_flagColumn) = value
        End Set
    End Property
    
    Public Property Medical_record_save_flag() As Boolean
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Medical_record_save_flagColumn),Boolean)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Medical_record_save_flagColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Prescription_checkTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Prescription_checkTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Prescription_checkTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsPrescription_check_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Prescription_check_idColumn)
    End Function
    
    Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Staff_idColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_1_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_1_flagColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_2_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_2_flagColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_3_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_3_flagColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_4_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_4_flagColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_5_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_5_flagColumn)
    End Function
    
    Public Function IsIncompatible_drugs_level_6_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Incompatible_drugs_level_6_flagColumn)
    End Function
    
    Public Function IsContraindication_level_1_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_1_flagColumn)
    End Function
    
    Public Function IsContraindication_level_2_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_2_flagColumn)
    End Function
    
    Public Function IsContraindication_level_3_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_3_flagColumn)
    End Function
    
    Public Function IsContraindication_level_4_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_4_flagColumn)
    End Function
    
    Public Function IsContraindication_level_5_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_5_flagColumn)
    End Function
    
    Public Function IsContraindication_level_6_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Contraindication_level_6_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_1_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_1_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_2_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_2_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_3_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_3_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_4_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_4_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_5_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_5_flagColumn)
    End Function
    
    Public Function IsTarget_age_level_6_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Target_age_level_6_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_1_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_1_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_2_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_2_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_3_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_3_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_4_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_4_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_5_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_5_flagColumn)
    End Function
    
    Public Function IsPregnancy_suckle_level_6_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Pregnancy_suckle_level_6_flagColumn)
    End Function
    
    Public Function IsSex_level_1_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_1_flagColumn)
    End Function
    
    Public Function IsSex_level_2_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_2_flagColumn)
    End Function
    
    Public Function IsSex_level_3_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_3_flagColumn)
    End Function
    
    Public Function IsSex_level_4_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_4_flagColumn)
    End Function
    
    Public Function IsSex_level_5_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_5_flagColumn)
    End Function
    
    Public Function IsSex_level_6_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Sex_level_6_flagColumn)
    End Function
    
    Public Function IsTeiou_byoumei_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Teiou_byoumei_flagColumn)
    End Function
    
    Public Function IsDosage_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Dosage_flagColumn)
    End Function
    
    Public Function IsSelect_medical_save_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Select_medical_save_flagColumn)
    End Function
    
    Public Function IsEdit_medical_save_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Edit_medical_save_flagColumn)
    End Function
    
    Public Function IsMedical_record_save_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Medical_record_save_flagColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Prescription_checkTable.Data_stateColumn)
    End Function
    
    Public Sub SetPrescription_check_idColumnNull()
        Me(Me.m_Prescription_checkTable.Prescription_check_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_idColumnNull()
        Me(Me.m_Prescription_checkTable.Staff_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_1_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_1_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_2_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_2_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_3_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_3_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_4_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_4_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_5_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_5_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetIncompatible_drugs_level_6_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Incompatible_drugs_level_6_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_1_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_1_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_2_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_2_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_3_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_3_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_4_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_4_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_5_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_5_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetContraindication_level_6_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Contraindication_level_6_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_1_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_1_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_2_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_2_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_3_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_3_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_4_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_4_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_5_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_5_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTarget_age_level_6_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Target_age_level_6_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_1_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_1_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_2_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_2_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_3_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_3_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_4_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_4_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_5_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_5_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPregnancy_suckle_level_6_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Pregnancy_suckle_level_6_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_1_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_1_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_2_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_2_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_3_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_3_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_4_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_4_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_5_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_5_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSex_level_6_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Sex_level_6_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTeiou_byoumei_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Teiou_byoumei_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDosage_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Dosage_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSelect_medical_save_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Select_medical_save_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEdit_medical_save_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Edit_medical_save_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_record_save_flagColumnNull()
        Me(Me.m_Prescription_checkTable.Medical_record_save_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Prescription_checkTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Prescription_checkTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Prescription_checkTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Prescription_checkTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Prescription_checkTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Prescription_checkTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
