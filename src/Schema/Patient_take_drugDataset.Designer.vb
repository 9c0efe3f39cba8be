Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_take_drugRow
    Inherits System.Data.DataRow

    Private m_Patient_take_drugTable As Patient_take_drugTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_take_drugTable = CType(Me.Table, Patient_take_drugTable)
    End Sub

    Public Property Take_drug_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Take_Drug_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Take_Drug_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Patient_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Drug_codeColumn), String)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Drug_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Input_dateColumn), Date)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_take_drugTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Patient_take_drugTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsTake_drug_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Take_Drug_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Patient_idColumn)
    End Function

    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Drug_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_take_drugTable.Data_stateColumn)
    End Function

    Public Sub SetTake_drug_idColumnNull()
        Me(Me.m_Patient_take_drugTable.Take_Drug_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_take_drugTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_codeColumnNull()
        Me(Me.m_Patient_take_drugTable.Drug_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_Patient_take_drugTable.Input_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_take_drugTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_take_drugTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_take_drugTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_take_drugTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_take_drugTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_take_drugTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PatientAnamnesisRow
    Inherits System.Data.DataRow

    Private m_PatientAnamnesisTable As PatientAnamnesisTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_PatientAnamnesisTable = CType(Me.Table, PatientAnamnesisTable)
    End Sub

    Public Property Anamnesis_id() As Integer
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Anamnesis_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Anamnesis_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Patient_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Disease_code() As String
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Disease_codeColumn), String)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Disease_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Input_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_PatientAnamnesisTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_PatientAnamnesisTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAnamnesis_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Anamnesis_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Patient_idColumn)
    End Function

    Public Function IsDisease_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Disease_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientAnamnesisTable.Data_stateColumn)
    End Function

    Public Sub SetAnamnesis_idColumnNull()
        Me(Me.m_PatientAnamnesisTable.Anamnesis_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_PatientAnamnesisTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisease_codeColumnNull()
        Me(Me.m_PatientAnamnesisTable.Disease_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_PatientAnamnesisTable.Input_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_PatientAnamnesisTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PatientAnamnesisTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PatientAnamnesisTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PatientAnamnesisTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PatientAnamnesisTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_PatientAnamnesisTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PatientDrugAllergyRow
    Inherits System.Data.DataRow

    Private m_PatientDrugAllergyTable As PatientDrugAllergyTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_PatientDrugAllergyTable = CType(Me.Table, PatientDrugAllergyTable)
    End Sub

    Public Property Drug_allergy_id() As Integer
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Drug_allergy_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Drug_allergy_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Patient_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Drug_codeColumn), String)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Drug_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Input_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_PatientDrugAllergyTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_PatientDrugAllergyTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsDrug_allergy_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Drug_allergy_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Patient_idColumn)
    End Function

    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Drug_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientDrugAllergyTable.Data_stateColumn)
    End Function

    Public Sub SetDrug_allergy_idColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Drug_allergy_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_codeColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Drug_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Input_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_PatientDrugAllergyTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PatientFoodAllergyRow
    Inherits System.Data.DataRow

    Private m_PatientFoodAllergyTable As PatientFoodAllergyTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_PatientFoodAllergyTable = CType(Me.Table, PatientFoodAllergyTable)
    End Sub

    Public Property Food_allergy_id() As Integer
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Food_allergy_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Food_allergy_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Patient_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Food_code() As String
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Food_codeColumn), String)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Food_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Input_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_PatientFoodAllergyTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_PatientFoodAllergyTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsFood_allergy_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Food_allergy_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Patient_idColumn)
    End Function

    Public Function IsFood_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Food_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PatientFoodAllergyTable.Data_stateColumn)
    End Function

    Public Sub SetFood_allergy_idColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Food_allergy_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFood_codeColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Food_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Input_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_PatientFoodAllergyTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
