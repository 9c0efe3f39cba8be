Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_diseaseRow
    Inherits Global.System.Data.DataRow

    Private m_Patient_diseaseTable As Patient_diseaseTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_diseaseTable = CType(Me.Table, Patient_diseaseTable)
    End Sub

    Public Property Patient_disease_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Patient_disease_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_diseaseTable.Patient_disease_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_diseaseTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_diseaseTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_diseaseTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Syu_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Syu_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Patient_diseaseTable.Syu_flagColumn) = value
        End Set
    End Property

    Public Property Disease_code() As String
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Disease_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_diseaseTable.Disease_codeColumn) = value
        End Set
    End Property

    Public Property Patient_disease_name() As String
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Patient_disease_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_diseaseTable.Patient_disease_nameColumn) = value
        End Set
    End Property

    Public Property Tokuteitaisyo_kbn() As String
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Tokuteitaisyo_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_diseaseTable.Tokuteitaisyo_kbnColumn) = value
        End Set
    End Property

    Public Property Tenki_kbn() As String
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Tenki_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_diseaseTable.Tenki_kbnColumn) = value
        End Set
    End Property

    Public Property Utagai_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Utagai_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Patient_diseaseTable.Utagai_flagColumn) = value
        End Set
    End Property

    Public Property Kyuusei_flag() As Boolean
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Kyuusei_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Patient_diseaseTable.Kyuusei_flagColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_diseaseTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_diseaseTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_diseaseTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_diseaseTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_diseaseTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_diseaseTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Patient_diseaseTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsPatient_disease_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Patient_disease_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Patient_idColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.End_dateColumn)
    End Function

    Public Function IsSyu_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Syu_flagColumn)
    End Function

    Public Function IsDisease_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Disease_codeColumn)
    End Function

    Public Function IsPatient_disease_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Patient_disease_nameColumn)
    End Function

    Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Tokuteitaisyo_kbnColumn)
    End Function

    Public Function IsTenki_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Tenki_kbnColumn)
    End Function

    Public Function IsUtagai_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Utagai_flagColumn)
    End Function

    Public Function IsKyuusei_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Kyuusei_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_diseaseTable.Data_stateColumn)
    End Function

    Public Sub SetPatient_disease_idColumnNull()
        Me(Me.m_Patient_diseaseTable.Patient_disease_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_diseaseTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Patient_diseaseTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Patient_diseaseTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSyu_flagColumnNull()
        Me(Me.m_Patient_diseaseTable.Syu_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDisease_codeColumnNull()
        Me(Me.m_Patient_diseaseTable.Disease_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_disease_nameColumnNull()
        Me(Me.m_Patient_diseaseTable.Patient_disease_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTokuteitaisyo_kbnColumnNull()
        Me(Me.m_Patient_diseaseTable.Tokuteitaisyo_kbnColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTenki_kbnColumnNull()
        Me(Me.m_Patient_diseaseTable.Tenki_kbnColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUtagai_flagColumnNull()
        Me(Me.m_Patient_diseaseTable.Utagai_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetKyuusei_flagColumnNull()
        Me(Me.m_Patient_diseaseTable.Kyuusei_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_diseaseTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_diseaseTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_diseaseTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_diseaseTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_diseaseTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_diseaseTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_drug_allergyRow
    Inherits Global.System.Data.DataRow

    Private m_Patient_drug_allergyTable As Patient_drug_allergyTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_drug_allergyTable = CType(Me.Table, Patient_drug_allergyTable)
    End Sub

    Public Property Drug_allergy_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Drug_allergy_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_drug_allergyTable.Drug_allergy_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_drug_allergyTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Drug_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_drug_allergyTable.Drug_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Input_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_drug_allergyTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_drug_allergyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_drug_allergyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_drug_allergyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_drug_allergyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_drug_allergyTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_drug_allergyTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Patient_drug_allergyTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsDrug_allergy_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Drug_allergy_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Patient_idColumn)
    End Function

    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Drug_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_drug_allergyTable.Data_stateColumn)
    End Function

    Public Sub SetDrug_allergy_idColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Drug_allergy_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDrug_codeColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Drug_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Input_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_drug_allergyTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_food_allergy_viewRow
    Inherits Global.System.Data.DataRow

    Private m_Patient_food_allergy_viewTable As Patient_food_allergy_viewTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_food_allergy_viewTable = CType(Me.Table, Patient_food_allergy_viewTable)
    End Sub

    Public Property Food_allergy_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Food_allergy_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Food_allergy_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Food_code() As String
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Food_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_food_allergy_viewTable.Food_codeColumn) = value
        End Set
    End Property

    Public Property FoodName() As String
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.FoodNameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_food_allergy_viewTable.FoodNameColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Input_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergy_viewTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergy_viewTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergy_viewTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergy_viewTable.Data_stateColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergy_viewTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsFood_allergy_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Food_allergy_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Patient_idColumn)
    End Function

    Public Function IsFood_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Food_codeColumn)
    End Function

    Public Function IsFoodNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.FoodNameColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergy_viewTable.Data_stateColumn)
    End Function

    Public Sub SetFood_allergy_idColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Food_allergy_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetFood_codeColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Food_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetFoodNameColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.FoodNameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Input_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_food_allergy_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
