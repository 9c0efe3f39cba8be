Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Patient_anamnesisRow
        Inherits Global.System.Data.DataRow

        Private tablePatient_anamnesis As Patient_anamnesisTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePatient_anamnesis = CType(Me.Table, Patient_anamnesisTable)
        End Sub

        Public Property Anamnesis_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_anamnesis.Anamnesis_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_anamnesis.Anamnesis_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_anamnesis.Patient_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_anamnesis.Patient_idColumn) = value
            End Set
        End Property

        Public Property Disease_code() As String
            Get
                Return CStr(Me(Me.tablePatient_anamnesis.Disease_codeColumn))
            End Get
            Set(value As String)
                Me(Me.tablePatient_anamnesis.Disease_codeColumn) = value
            End Set
        End Property

        Public Property Input_date() As Date
            Get
                Return CDate(Me(Me.tablePatient_anamnesis.Input_dateColumn))
            End Get
            Set(value As Date)
                Me(Me.tablePatient_anamnesis.Input_dateColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_anamnesis.Base_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_anamnesis.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.tablePatient_anamnesis.Create_dateColumn))
            End Get
            Set(value As Date)
                Me(Me.tablePatient_anamnesis.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_anamnesis.Create_user_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_anamnesis.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.tablePatient_anamnesis.Update_dateColumn))
            End Get
            Set(value As Date)
                Me(Me.tablePatient_anamnesis.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_anamnesis.Update_user_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_anamnesis.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.tablePatient_anamnesis.Data_stateColumn)), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.tablePatient_anamnesis.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsAnamnesis_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Anamnesis_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Patient_idColumn)
        End Function

        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Disease_codeColumn)
        End Function

        Public Function IsInput_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Input_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_anamnesis.Data_stateColumn)
        End Function

        Public Sub SetAnamnesis_idColumnNull()
            Me(Me.tablePatient_anamnesis.Anamnesis_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.tablePatient_anamnesis.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisease_codeColumnNull()
            Me(Me.tablePatient_anamnesis.Disease_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_dateColumnNull()
            Me(Me.tablePatient_anamnesis.Input_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tablePatient_anamnesis.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tablePatient_anamnesis.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tablePatient_anamnesis.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tablePatient_anamnesis.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tablePatient_anamnesis.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.tablePatient_anamnesis.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Patient_disease_modifierRow
        Inherits Global.System.Data.DataRow

        Private tablePatient_disease_modifier As Patient_disease_modifierTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePatient_disease_modifier = CType(Me.Table, Patient_disease_modifierTable)
        End Sub

        Public Property Patient_disease_modifier_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.Patient_disease_modifier_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.Patient_disease_modifier_idColumn) = value
            End Set
        End Property

        Public Property Patient_disease_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.Patient_disease_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.Patient_disease_idColumn) = value
            End Set
        End Property

        Public Property Disease_code_kbn() As Global.FENDAZA.Common.Enums.DiseaseCodeKbn
            Get
                Return CType(CInt(Me(Me.tablePatient_disease_modifier.Disease_code_kbnColumn)), Global.FENDAZA.Common.Enums.DiseaseCodeKbn)
            End Get
            Set(value As Global.FENDAZA.Common.Enums.DiseaseCodeKbn)
                Me(Me.tablePatient_disease_modifier.Disease_code_kbnColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.SeqColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.SeqColumn) = value
            End Set
        End Property

        Public Property Disease_code() As String
            Get
                Return CStr(Me(Me.tablePatient_disease_modifier.Disease_codeColumn))
            End Get
            Set(value As String)
                Me(Me.tablePatient_disease_modifier.Disease_codeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.Base_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.tablePatient_disease_modifier.Create_dateColumn))
            End Get
            Set(value As Date)
                Me(Me.tablePatient_disease_modifier.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.Create_user_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.tablePatient_disease_modifier.Update_dateColumn))
            End Get
            Set(value As Date)
                Me(Me.tablePatient_disease_modifier.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.tablePatient_disease_modifier.Update_user_idColumn))
            End Get
            Set(value As Integer)
                Me(Me.tablePatient_disease_modifier.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.tablePatient_disease_modifier.Data_stateColumn)), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.tablePatient_disease_modifier.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPatient_disease_modifier_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Patient_disease_modifier_idColumn)
        End Function

        Public Function IsPatient_disease_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Patient_disease_idColumn)
        End Function

        Public Function IsDisease_code_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Disease_code_kbnColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.SeqColumn)
        End Function

        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Disease_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_disease_modifier.Data_stateColumn)
        End Function

        Public Sub SetPatient_disease_modifier_idColumnNull()
            Me(Me.tablePatient_disease_modifier.Patient_disease_modifier_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_disease_idColumnNull()
            Me(Me.tablePatient_disease_modifier.Patient_disease_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisease_code_kbnColumnNull()
            Me(Me.tablePatient_disease_modifier.Disease_code_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.tablePatient_disease_modifier.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisease_codeColumnNull()
            Me(Me.tablePatient_disease_modifier.Disease_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tablePatient_disease_modifier.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tablePatient_disease_modifier.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tablePatient_disease_modifier.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tablePatient_disease_modifier.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tablePatient_disease_modifier.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.tablePatient_disease_modifier.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
