Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Division_work_sumRow
        Inherits Global.System.Data.DataRow

        Private m_Division_work_sumTable As Division_work_sumTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Division_work_sumTable = CType(Me.Table, Division_work_sumTable)
        End Sub

        Public Property Division_work_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Division_work_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Division_work_sum_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Medicalrecord_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Medicalrecord_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Medicalrecord_idColumn) = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_work_sumTable.Examination_dateColumn) = value
            End Set
        End Property

        Public Property Division_category() As FENDAZA.Common.EnumsReceipt.divisionCategory
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Division_categoryColumn), FENDAZA.Common.EnumsReceipt.divisionCategory)
            End Get
            Set(ByVal value As FENDAZA.Common.EnumsReceipt.divisionCategory)
                Me(Me.m_Division_work_sumTable.Division_categoryColumn) = value
            End Set
        End Property

        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Treatment_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Treatment_user_idColumn) = value
            End Set
        End Property

        Public Property Receipt_created_flag() As Boolean
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Receipt_created_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Division_work_sumTable.Receipt_created_flagColumn) = value
            End Set
        End Property

        Public Property Create_division_receipt_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Create_division_receipt_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Create_division_receipt_sum_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_work_sumTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_work_sumTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_Division_work_sumTable.Data_stateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_work_sumTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsDivision_work_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Division_work_sum_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Patient_idColumn)
        End Function

        Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Medicalrecord_idColumn)
        End Function

        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Examination_dateColumn)
        End Function

        Public Function IsDivision_categoryColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Division_categoryColumn)
        End Function

        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Treatment_user_idColumn)
        End Function

        Public Function IsReceipt_created_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Receipt_created_flagColumn)
        End Function

        Public Function IsCreate_division_receipt_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Create_division_receipt_sum_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_work_sumTable.Data_stateColumn)
        End Function

        Public Sub SetDivision_work_sum_idColumnNull()
            Me(Me.m_Division_work_sumTable.Division_work_sum_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Division_work_sumTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedicalrecord_idColumnNull()
            Me(Me.m_Division_work_sumTable.Medicalrecord_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Division_work_sumTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDivision_categoryColumnNull()
            Me(Me.m_Division_work_sumTable.Division_categoryColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Division_work_sumTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_created_flagColumnNull()
            Me(Me.m_Division_work_sumTable.Receipt_created_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_division_receipt_sum_idColumnNull()
            Me(Me.m_Division_work_sumTable.Create_division_receipt_sum_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_work_sumTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_work_sumTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_work_sumTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Division_work_sumTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_work_sumTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Division_work_sumTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Division_workRow
        Inherits Global.System.Data.DataRow

        Private m_Division_workTable As Division_workTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Division_workTable = CType(Me.Table, Division_workTable)
        End Sub

        Public Property Division_work_id() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Division_work_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Division_work_idColumn) = value
            End Set
        End Property

        Public Property Division_work_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Division_work_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Division_work_sum_idColumn) = value
            End Set
        End Property

        Public Property Rennum() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.RennumColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.RennumColumn) = value
            End Set
        End Property

        Public Property Syoho_kbn() As FENDAZA.Common.Enums.ShohoKbn
            Get
                Return CType(Me(Me.m_Division_workTable.Syoho_kbnColumn), FENDAZA.Common.Enums.ShohoKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.ShohoKbn)
                Me(Me.m_Division_workTable.Syoho_kbnColumn) = value
            End Set
        End Property

        Public Property Division_code() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Division_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Division_codeColumn) = value
            End Set
        End Property

        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Master_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Master_codeColumn) = value
            End Set
        End Property

        Public Property Master_kind() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Master_kindColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Master_kindColumn) = value
            End Set
        End Property

        Public Property Suryo() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.SuryoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.SuryoColumn) = value
            End Set
        End Property

        Public Property Quantity() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.QuantityColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.QuantityColumn) = value
            End Set
        End Property

        Public Property Tensu() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.TensuColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.TensuColumn) = value
            End Set
        End Property

        Public Property Input_comment() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Input_commentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Input_commentColumn) = value
            End Set
        End Property

        Public Property Input_1() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Input_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Input_1Column) = value
            End Set
        End Property

        Public Property Input_2() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Input_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Input_2Column) = value
            End Set
        End Property

        Public Property Input_3() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Input_3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Input_3Column) = value
            End Set
        End Property

        Public Property Input_4() As String
            Get
                Return CType(Me(Me.m_Division_workTable.Input_4Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_workTable.Input_4Column) = value
            End Set
        End Property

        Public Property Generic_flg() As Boolean
            Get
                Return CType(Me(Me.m_Division_workTable.Generic_flgColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Division_workTable.Generic_flgColumn) = value
            End Set
        End Property

        Public Property Mix_flg() As Boolean
            Get
                Return CType(Me(Me.m_Division_workTable.Mix_flgColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Division_workTable.Mix_flgColumn) = value
            End Set
        End Property

        Public Property Disp_suryo() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.Disp_suryoColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.Disp_suryoColumn) = value
            End Set
        End Property

        Public Property Disp_unit_code() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Disp_unit_codeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Disp_unit_codeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Division_workTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_workTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Division_workTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_workTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_Division_workTable.Data_stateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_workTable.Data_stateColumn) = value
            End Set
        End Property

        Public Property Bunkatsu1() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.Bunkatsu1Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.Bunkatsu1Column) = value
            End Set
        End Property

        Public Property Bunkatsu2() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.Bunkatsu2Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.Bunkatsu2Column) = value
            End Set
        End Property

        Public Property Bunkatsu3() As Decimal
            Get
                Return CType(Me(Me.m_Division_workTable.Bunkatsu3Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_workTable.Bunkatsu3Column) = value
            End Set
        End Property

        Public Function IsDivision_work_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Division_work_idColumn)
        End Function

        Public Function IsDivision_work_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Division_work_sum_idColumn)
        End Function

        Public Function IsRennumColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.RennumColumn)
        End Function

        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Syoho_kbnColumn)
        End Function

        Public Function IsDivision_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Division_codeColumn)
        End Function

        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Master_codeColumn)
        End Function

        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Master_kindColumn)
        End Function

        Public Function IsSuryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.SuryoColumn)
        End Function

        Public Function IsQuantityColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.QuantityColumn)
        End Function

        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.TensuColumn)
        End Function

        Public Function IsInput_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Input_commentColumn)
        End Function

        Public Function IsInput_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Input_1Column)
        End Function

        Public Function IsInput_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Input_2Column)
        End Function

        Public Function IsInput_3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Input_3Column)
        End Function

        Public Function IsInput_4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Input_4Column)
        End Function

        Public Function IsGeneric_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Generic_flgColumn)
        End Function

        Public Function IsMix_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Mix_flgColumn)
        End Function

        Public Function IsDisp_suryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Disp_suryoColumn)
        End Function

        Public Function IsDisp_unit_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Disp_unit_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Data_stateColumn)
        End Function

        Public Function IsBunkatsu1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Bunkatsu1Column)
        End Function

        Public Function IsBunkatsu2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Bunkatsu2Column)
        End Function

        Public Function IsBunkatsu3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_workTable.Bunkatsu3Column)
        End Function

        Public Sub SetDivision_work_idColumnNull()
            Me(Me.m_Division_workTable.Division_work_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDivision_work_sum_idColumnNull()
            Me(Me.m_Division_workTable.Division_work_sum_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRennumColumnNull()
            Me(Me.m_Division_workTable.RennumColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSyoho_kbnColumnNull()
            Me(Me.m_Division_workTable.Syoho_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDivision_codeColumnNull()
            Me(Me.m_Division_workTable.Division_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Division_workTable.Master_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMaster_kindColumnNull()
            Me(Me.m_Division_workTable.Master_kindColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSuryoColumnNull()
            Me(Me.m_Division_workTable.SuryoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetQuantityColumnNull()
            Me(Me.m_Division_workTable.QuantityColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTensuColumnNull()
            Me(Me.m_Division_workTable.TensuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_commentColumnNull()
            Me(Me.m_Division_workTable.Input_commentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_1ColumnNull()
            Me(Me.m_Division_workTable.Input_1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_2ColumnNull()
            Me(Me.m_Division_workTable.Input_2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_3ColumnNull()
            Me(Me.m_Division_workTable.Input_3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInput_4ColumnNull()
            Me(Me.m_Division_workTable.Input_4Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetGeneric_flgColumnNull()
            Me(Me.m_Division_workTable.Generic_flgColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMix_flgColumnNull()
            Me(Me.m_Division_workTable.Mix_flgColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisp_suryoColumnNull()
            Me(Me.m_Division_workTable.Disp_suryoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisp_unit_codeColumnNull()
            Me(Me.m_Division_workTable.Disp_unit_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_workTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_workTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_workTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Division_workTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_workTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Division_workTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu1ColumnNull()
            Me(Me.m_Division_workTable.Bunkatsu1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu2ColumnNull()
            Me(Me.m_Division_workTable.Bunkatsu2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu3ColumnNull()
            Me(Me.m_Division_workTable.Bunkatsu3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
