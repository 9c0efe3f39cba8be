Namespace Schema
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class ReportRow
        Inherits Global.System.Data.DataRow

        Private m_ReportTable As ReportTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_ReportTable = CType(Me.Table, ReportTable)
        End Sub

        Public Property Report_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Report_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Report_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Created_date() As Date
            Get
                Return CType(Me(Me.m_ReportTable.Created_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_ReportTable.Created_dateColumn) = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_ReportTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_ReportTable.Examination_dateColumn) = value
            End Set
        End Property

        Public Property Institution_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Institution_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Institution_idColumn) = value
            End Set
        End Property

        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_ReportTable.ZipcodeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.ZipcodeColumn) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_ReportTable.Address1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.Address1Column) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_ReportTable.Address2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.Address2Column) = value
            End Set
        End Property

        Public Property Doctor() As String
            Get
                Return CType(Me(Me.m_ReportTable.DoctorColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.DoctorColumn) = value
            End Set
        End Property

        Public Property Name_title_kbn() As Global.FENDAZA.Common.Enums.NameTitle
            Get
                Return CType(CType(Me(Me.m_ReportTable.Name_title_kbnColumn), Integer), Global.FENDAZA.Common.Enums.NameTitle)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.NameTitle)
                Me(Me.m_ReportTable.Name_title_kbnColumn) = value
            End Set
        End Property

        Public Property Diseasename() As String
            Get
                Return CType(Me(Me.m_ReportTable.DiseasenameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.DiseasenameColumn) = value
            End Set
        End Property

        Public Property Record() As String
            Get
                Return CType(Me(Me.m_ReportTable.RecordColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.RecordColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_ReportTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Services() As String
            Get
                Return CType(Me(Me.m_ReportTable.ServicesColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.ServicesColumn) = value
            End Set
        End Property

        Public Property Content() As String
            Get
                Return CType(Me(Me.m_ReportTable.ContentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.ContentColumn) = value
            End Set
        End Property

        Public Property Institution_name() As String
            Get
                Return CType(Me(Me.m_ReportTable.Institution_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_ReportTable.Institution_nameColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_ReportTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_ReportTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_ReportTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_ReportTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_ReportTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_ReportTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_ReportTable.Data_stateColumn), Integer), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.m_ReportTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsReport_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Report_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Patient_idColumn)
        End Function

        Public Function IsCreated_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Created_dateColumn)
        End Function

        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Examination_dateColumn)
        End Function

        Public Function IsInstitution_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Institution_idColumn)
        End Function

        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.ZipcodeColumn)
        End Function

        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Address1Column)
        End Function

        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Address2Column)
        End Function

        Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.DoctorColumn)
        End Function

        Public Function IsName_title_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Name_title_kbnColumn)
        End Function

        Public Function IsDiseasenameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.DiseasenameColumn)
        End Function

        Public Function IsRecordColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.RecordColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.RemarksColumn)
        End Function

        Public Function IsServicesColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.ServicesColumn)
        End Function

        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.ContentColumn)
        End Function

        Public Function IsInstitution_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Institution_nameColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ReportTable.Data_stateColumn)
        End Function

        Public Sub SetReport_idColumnNull()
            Me(Me.m_ReportTable.Report_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_ReportTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreated_dateColumnNull()
            Me(Me.m_ReportTable.Created_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_ReportTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInstitution_idColumnNull()
            Me(Me.m_ReportTable.Institution_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetZipcodeColumnNull()
            Me(Me.m_ReportTable.ZipcodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress1ColumnNull()
            Me(Me.m_ReportTable.Address1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress2ColumnNull()
            Me(Me.m_ReportTable.Address2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDoctorColumnNull()
            Me(Me.m_ReportTable.DoctorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetName_title_kbnColumnNull()
            Me(Me.m_ReportTable.Name_title_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDiseasenameColumnNull()
            Me(Me.m_ReportTable.DiseasenameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRecordColumnNull()
            Me(Me.m_ReportTable.RecordColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_ReportTable.RemarksColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetServicesColumnNull()
            Me(Me.m_ReportTable.ServicesColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetContentColumnNull()
            Me(Me.m_ReportTable.ContentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInstitution_nameColumnNull()
            Me(Me.m_ReportTable.Institution_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_ReportTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_ReportTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_ReportTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_ReportTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_ReportTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_ReportTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
