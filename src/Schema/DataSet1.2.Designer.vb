Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Medical_record_categoryRow
        Inherits Global.System.Data.DataRow

        Private m_Medical_record_categoryTable As Medical_record_categoryTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Medical_record_categoryTable = CType(Me.Table, Medical_record_categoryTable)
        End Sub


        Public Property Medical_record_category_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Medical_record_category_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Medical_record_category_idColumn) = value
            End Set
        End Property

        Public Property Medical_record_category_name() As String
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Medical_record_category_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medical_record_categoryTable.Medical_record_category_nameColumn) = value
            End Set
        End Property

        Public Property Insurance_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Insurance_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medical_record_categoryTable.Insurance_flagColumn) = value
            End Set
        End Property

        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Treatment_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Treatment_user_idColumn) = value
            End Set
        End Property

        Public Property Default_template() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Default_templateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Default_templateColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medical_record_categoryTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Overlay() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.OverlayColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.OverlayColumn) = value
            End Set
        End Property

        Public Property Account_to_title() As Boolean
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Account_to_titleColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medical_record_categoryTable.Account_to_titleColumn) = value
            End Set
        End Property

        Public Property Back_color() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Back_colorColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Back_colorColumn) = value
            End Set
        End Property

        Public Property Fore_color() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Fore_colorColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Fore_colorColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medical_record_categoryTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medical_record_categoryTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medical_record_categoryTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Medical_record_categoryTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Medical_record_categoryTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsMedical_record_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Medical_record_category_idColumn)
        End Function

        Public Function IsMedical_record_category_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Medical_record_category_nameColumn)
        End Function

        Public Function IsInsurance_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Insurance_flagColumn)
        End Function

        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Treatment_user_idColumn)
        End Function

        Public Function IsDefault_templateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Default_templateColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Expire_dateColumn)
        End Function

        Public Function IsOverlayColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.OverlayColumn)
        End Function

        Public Function IsAccount_to_titleColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Account_to_titleColumn)
        End Function

        Public Function IsBack_colorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Back_colorColumn)
        End Function

        Public Function IsFore_colorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Fore_colorColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_record_categoryTable.Data_stateColumn)
        End Function

        Public Sub SetMedical_record_category_idColumnNull()
            Me(Me.m_Medical_record_categoryTable.Medical_record_category_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedical_record_category_nameColumnNull()
            Me(Me.m_Medical_record_categoryTable.Medical_record_category_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_flagColumnNull()
            Me(Me.m_Medical_record_categoryTable.Insurance_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Medical_record_categoryTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDefault_templateColumnNull()
            Me(Me.m_Medical_record_categoryTable.Default_templateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Medical_record_categoryTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_Medical_record_categoryTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOverlayColumnNull()
            Me(Me.m_Medical_record_categoryTable.OverlayColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccount_to_titleColumnNull()
            Me(Me.m_Medical_record_categoryTable.Account_to_titleColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBack_colorColumnNull()
            Me(Me.m_Medical_record_categoryTable.Back_colorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetFore_colorColumnNull()
            Me(Me.m_Medical_record_categoryTable.Fore_colorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Medical_record_categoryTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medical_record_categoryTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medical_record_categoryTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medical_record_categoryTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medical_record_categoryTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Medical_record_categoryTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Medicalcard_imageRow
        Inherits Global.System.Data.DataRow

        Private m_Medicalcard_imageTable As Medicalcard_imageTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Medicalcard_imageTable = CType(Me.Table, Medicalcard_imageTable)
        End Sub


        Public Property Medicalcard_image_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Medicalcard_image_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Medicalcard_image_idColumn) = value
            End Set
        End Property

        Public Property Medicalcard_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Medicalcard_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Medicalcard_idColumn) = value
            End Set
        End Property

        Public Property Patient_no() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Patient_noColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Patient_noColumn) = value
            End Set
        End Property

        Public Property Document_type() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Document_typeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Document_typeColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.SeqColumn) = value
            End Set
        End Property

        Public Property Addupdate_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Addupdate_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_imageTable.Addupdate_dateColumn) = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_imageTable.Examination_dateColumn) = value
            End Set
        End Property

        Public Property Page_no() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Page_noColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Page_noColumn) = value
            End Set
        End Property

        Public Property Image_no() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Image_noColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Image_noColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_imageTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_imageTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_imageTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Medicalcard_imageTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Medicalcard_imageTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsMedicalcard_image_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Medicalcard_image_idColumn)
        End Function

        Public Function IsMedicalcard_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Medicalcard_idColumn)
        End Function

        Public Function IsPatient_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Patient_noColumn)
        End Function

        Public Function IsDocument_typeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Document_typeColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.SeqColumn)
        End Function

        Public Function IsAddupdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Addupdate_dateColumn)
        End Function

        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Examination_dateColumn)
        End Function

        Public Function IsPage_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Page_noColumn)
        End Function

        Public Function IsImage_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Image_noColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_imageTable.Data_stateColumn)
        End Function

        Public Sub SetMedicalcard_image_idColumnNull()
            Me(Me.m_Medicalcard_imageTable.Medicalcard_image_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedicalcard_idColumnNull()
            Me(Me.m_Medicalcard_imageTable.Medicalcard_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_noColumnNull()
            Me(Me.m_Medicalcard_imageTable.Patient_noColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDocument_typeColumnNull()
            Me(Me.m_Medicalcard_imageTable.Document_typeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Medicalcard_imageTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddupdate_dateColumnNull()
            Me(Me.m_Medicalcard_imageTable.Addupdate_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Medicalcard_imageTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPage_noColumnNull()
            Me(Me.m_Medicalcard_imageTable.Page_noColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetImage_noColumnNull()
            Me(Me.m_Medicalcard_imageTable.Image_noColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Medicalcard_imageTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medicalcard_imageTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medicalcard_imageTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medicalcard_imageTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medicalcard_imageTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Medicalcard_imageTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Medicalcard_v_line_sRow
        Inherits Global.System.Data.DataRow

        Private m_Medicalcard_v_line_sTable As Medicalcard_v_line_sTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Medicalcard_v_line_sTable = CType(Me.Table, Medicalcard_v_line_sTable)
        End Sub


        Public Property Medicalcard_v_line_s_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Medicalcard_v_line_s_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.Medicalcard_v_line_s_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Surgery_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Surgery_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_v_line_sTable.Surgery_dateColumn) = value
            End Set
        End Property

        Public Property Surgery_name() As String
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Surgery_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalcard_v_line_sTable.Surgery_nameColumn) = value
            End Set
        End Property

        Public Property Dr() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.DrColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.DrColumn) = value
            End Set
        End Property

        Public Property Ns() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.NsColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.NsColumn) = value
            End Set
        End Property

        Public Property Color() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.ColorColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.ColorColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.SeqColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_v_line_sTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalcard_v_line_sTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalcard_v_line_sTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Medicalcard_v_line_sTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Medicalcard_v_line_sTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsMedicalcard_v_line_s_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Medicalcard_v_line_s_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Patient_idColumn)
        End Function

        Public Function IsSurgery_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Surgery_dateColumn)
        End Function

        Public Function IsSurgery_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Surgery_nameColumn)
        End Function

        Public Function IsDrColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.DrColumn)
        End Function

        Public Function IsNsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.NsColumn)
        End Function

        Public Function IsColorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.ColorColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.SeqColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalcard_v_line_sTable.Data_stateColumn)
        End Function

        Public Sub SetMedicalcard_v_line_s_idColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Medicalcard_v_line_s_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSurgery_dateColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Surgery_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSurgery_nameColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Surgery_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDrColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.DrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetNsColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.NsColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetColorColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.ColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Medicalcard_v_line_sTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
