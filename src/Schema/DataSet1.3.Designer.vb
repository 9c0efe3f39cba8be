Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reserve_remark_optionRow
        Inherits Global.System.Data.DataRow

        Private m_Reserve_remark_optionTable As Reserve_remark_optionTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Reserve_remark_optionTable = CType(Me.Table, Reserve_remark_optionTable)
        End Sub

        Public Property Option_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Option_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.Option_idColumn) = value
            End Set
        End Property

        Public Property Item_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Item_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.Item_idColumn) = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.CaptionColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reserve_remark_optionTable.CaptionColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reserve_remark_optionTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.SeqColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reserve_remark_optionTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reserve_remark_optionTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_optionTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Reserve_remark_optionTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Reserve_remark_optionTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsOption_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Option_idColumn)
        End Function

        Public Function IsItem_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Item_idColumn)
        End Function

        Public Function IsCaptionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.CaptionColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Expire_dateColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.SeqColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_optionTable.Data_stateColumn)
        End Function

        Public Sub SetOption_idColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Option_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_idColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Item_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCaptionColumnNull()
            Me(Me.m_Reserve_remark_optionTable.CaptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Reserve_remark_optionTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reserve_remark_optionTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reserve_remark_valueRow
        Inherits Global.System.Data.DataRow

        Private m_Reserve_remark_valueTable As Reserve_remark_valueTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Reserve_remark_valueTable = CType(Me.Table, Reserve_remark_valueTable)
        End Sub

        Public Property Value_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Value_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Value_idColumn) = value
            End Set
        End Property

        Public Property Item_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Item_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Item_idColumn) = value
            End Set
        End Property

        Public Property Option_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Option_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Option_idColumn) = value
            End Set
        End Property

        Public Property Checked() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.CheckedColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.CheckedColumn) = value
            End Set
        End Property

        Public Property Text_value() As String
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Text_valueColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reserve_remark_valueTable.Text_valueColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Reservation_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reserve_remark_valueTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reserve_remark_valueTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reserve_remark_valueTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Reserve_remark_valueTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Reserve_remark_valueTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsValue_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Value_idColumn)
        End Function

        Public Function IsItem_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Item_idColumn)
        End Function

        Public Function IsOption_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Option_idColumn)
        End Function

        Public Function IsCheckedColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.CheckedColumn)
        End Function

        Public Function IsText_valueColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Text_valueColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Patient_idColumn)
        End Function

        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Reservation_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reserve_remark_valueTable.Data_stateColumn)
        End Function

        Public Sub SetValue_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Value_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetItem_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Item_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOption_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Option_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCheckedColumnNull()
            Me(Me.m_Reserve_remark_valueTable.CheckedColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetText_valueColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Text_valueColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reserve_remark_valueTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Response_analysis_viewRow
        Inherits Global.System.Data.DataRow

        Private m_Response_analysis_viewTable As Response_analysis_viewTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Response_analysis_viewTable = CType(Me.Table, Response_analysis_viewTable)
        End Sub

        Public Property Response_kbn() As FENDAZA.Common.Enums.ResponseKbn
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Response_kbnColumn), FENDAZA.Common.Enums.ResponseKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.ResponseKbn)
                Me(Me.m_Response_analysis_viewTable.Response_kbnColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Response_date() As Date
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Response_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Response_analysis_viewTable.Response_dateColumn) = value
            End Set
        End Property

        Public Property Advertise_id() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Advertise_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.Advertise_idColumn) = value
            End Set
        End Property

        Public Property Response_data_id() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Response_data_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.Response_data_idColumn) = value
            End Set
        End Property

        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Parent_treatment_id() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Parent_treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.Parent_treatment_idColumn) = value
            End Set
        End Property

        Public Property Zip_code_home() As String
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.Zip_code_homeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Response_analysis_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property

        Public Property Age() As Integer
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Response_analysis_viewTable.AgeColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.CodeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Response_analysis_viewTable.CodeColumn) = value
            End Set
        End Property

        Public Property Pref() As String
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.PrefColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Response_analysis_viewTable.PrefColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.m_Response_analysis_viewTable.CityColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Response_analysis_viewTable.CityColumn) = value
            End Set
        End Property

        Public Function IsResponse_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Response_kbnColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Patient_idColumn)
        End Function

        Public Function IsResponse_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Response_dateColumn)
        End Function

        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Advertise_idColumn)
        End Function

        Public Function IsResponse_data_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Response_data_idColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Treatment_idColumn)
        End Function

        Public Function IsParent_treatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Parent_treatment_idColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.AgeColumn)
        End Function

        Public Function IsCodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.CodeColumn)
        End Function

        Public Function IsPrefColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.PrefColumn)
        End Function

        Public Function IsCityColumnNull() As Boolean
            Return Me.IsNull(Me.m_Response_analysis_viewTable.CityColumn)
        End Function

        Public Sub SetResponse_kbnColumnNull()
            Me(Me.m_Response_analysis_viewTable.Response_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Response_analysis_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetResponse_dateColumnNull()
            Me(Me.m_Response_analysis_viewTable.Response_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAdvertise_idColumnNull()
            Me(Me.m_Response_analysis_viewTable.Advertise_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetResponse_data_idColumnNull()
            Me(Me.m_Response_analysis_viewTable.Response_data_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_Response_analysis_viewTable.Treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetParent_treatment_idColumnNull()
            Me(Me.m_Response_analysis_viewTable.Parent_treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Response_analysis_viewTable.Zip_code_homeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAgeColumnNull()
            Me(Me.m_Response_analysis_viewTable.AgeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCodeColumnNull()
            Me(Me.m_Response_analysis_viewTable.CodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPrefColumnNull()
            Me(Me.m_Response_analysis_viewTable.PrefColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCityColumnNull()
            Me(Me.m_Response_analysis_viewTable.CityColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
