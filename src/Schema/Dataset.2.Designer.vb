Option Strict Off
Option Explicit On

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medicalrecord_templateRow
    Inherits System.Data.DataRow
    
    Private m_Medicalrecord_templateTable As Medicalrecord_templateTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Medicalrecord_templateTable = CType(Me.Table,Medicalrecord_templateTable)
    End Sub
    
    Public Property Template_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Template_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Template_idColumn) = value
        End Set
    End Property
    
    Public Property Parent_template_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Parent_template_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Parent_template_idColumn) = value
        End Set
    End Property
    
    Public Property Template_name() As String
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Template_nameColumn),String)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Template_nameColumn) = value
        End Set
    End Property
    
    Public Property File_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.File_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.File_idColumn) = value
        End Set
    End Property
    
    Public Property Category() As FENDAZA.Common.Enums.TemplateEnum
        Get
            Return CType(CType(Me(Me.m_Medicalrecord_templateTable.CategoryColumn),Integer),FENDAZA.Common.Enums.TemplateEnum)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.CategoryColumn) = value
        End Set
    End Property
    
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.SeqColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.SeqColumn) = value
        End Set
    End Property
    
    Public Property Overlay() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.OverlayColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.OverlayColumn) = value
        End Set
    End Property
    
    Public Property Extra_path() As String
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Extra_pathColumn),String)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Extra_pathColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_templateTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Medicalrecord_templateTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Medicalrecord_templateTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsTemplate_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Template_idColumn)
    End Function
    
    Public Function IsParent_template_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Parent_template_idColumn)
    End Function
    
    Public Function IsTemplate_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Template_nameColumn)
    End Function
    
    Public Function IsFile_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.File_idColumn)
    End Function
    
    Public Function IsCategoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.CategoryColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.SeqColumn)
    End Function
    
    Public Function IsOverlayColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.OverlayColumn)
    End Function
    
    Public Function IsExtra_pathColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Extra_pathColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_templateTable.Data_stateColumn)
    End Function
    
    Public Sub SetTemplate_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Template_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetParent_template_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Parent_template_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTemplate_nameColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Template_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFile_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.File_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCategoryColumnNull()
        Me(Me.m_Medicalrecord_templateTable.CategoryColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSeqColumnNull()
        Me(Me.m_Medicalrecord_templateTable.SeqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOverlayColumnNull()
        Me(Me.m_Medicalrecord_templateTable.OverlayColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExtra_pathColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Extra_pathColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Medicalrecord_templateTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class MedicalrecordRow
    Inherits System.Data.DataRow
    
    Private m_MedicalrecordTable As MedicalrecordTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_MedicalrecordTable = CType(Me.Table,MedicalrecordTable)
    End Sub
    
    Public Property Medicalrecord_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Medicalrecord_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Medicalrecord_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Medicalrecord_category_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Medicalrecord_category_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Medicalrecord_category_idColumn) = value
        End Set
    End Property
    
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.SeqColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.SeqColumn) = value
        End Set
    End Property
    
    Public Property File_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.File_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.File_idColumn) = value
        End Set
    End Property
    
    Public Property First_date() As Date
        Get
            Return CType(Me(Me.m_MedicalrecordTable.First_dateColumn),Date)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.First_dateColumn) = value
        End Set
    End Property
    
    Public Property Active_page() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Active_pageColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Active_pageColumn) = value
        End Set
    End Property
    
    Public Property Extra_path() As String
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Extra_pathColumn),String)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Extra_pathColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalrecordTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_MedicalrecordTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_MedicalrecordTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsMedicalrecord_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Medicalrecord_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Patient_idColumn)
    End Function
    
    Public Function IsMedicalrecord_category_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Medicalrecord_category_idColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.SeqColumn)
    End Function
    
    Public Function IsFile_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.File_idColumn)
    End Function
    
    Public Function IsFirst_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.First_dateColumn)
    End Function
    
    Public Function IsActive_pageColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Active_pageColumn)
    End Function
    
    Public Function IsExtra_pathColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Extra_pathColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalrecordTable.Data_stateColumn)
    End Function
    
    Public Sub SetMedicalrecord_idColumnNull()
        Me(Me.m_MedicalrecordTable.Medicalrecord_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_MedicalrecordTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedicalrecord_category_idColumnNull()
        Me(Me.m_MedicalrecordTable.Medicalrecord_category_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSeqColumnNull()
        Me(Me.m_MedicalrecordTable.SeqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFile_idColumnNull()
        Me(Me.m_MedicalrecordTable.File_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFirst_dateColumnNull()
        Me(Me.m_MedicalrecordTable.First_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetActive_pageColumnNull()
        Me(Me.m_MedicalrecordTable.Active_pageColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExtra_pathColumnNull()
        Me(Me.m_MedicalrecordTable.Extra_pathColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_MedicalrecordTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_MedicalrecordTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_MedicalrecordTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_MedicalrecordTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_MedicalrecordTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.m_MedicalrecordTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
