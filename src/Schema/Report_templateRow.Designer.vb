Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Report_templateRow
        Inherits Global.System.Data.DataRow

        Private m_Report_templateTable As Report_templateTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Report_templateTable = CType(Me.Table, Report_templateTable)
        End Sub

        Public Property Report_template_id() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.Report_template_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.Report_template_idColumn) = value
            End Set
        End Property

        Public Property Report_template_name() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.Report_template_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.Report_template_nameColumn) = value
            End Set
        End Property

        Public Property Institution_id() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.Institution_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.Institution_idColumn) = value
            End Set
        End Property

        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.ZipcodeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.ZipcodeColumn) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.Address1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.Address1Column) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.Address2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.Address2Column) = value
            End Set
        End Property

        Public Property Doctor() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.DoctorColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.DoctorColumn) = value
            End Set
        End Property

        Public Property Name_title_kbn() As Common.Enums.NameTitle
            Get
                Return CType(Me(Me.m_Report_templateTable.Name_title_kbnColumn), Common.Enums.NameTitle)
            End Get
            Set(ByVal value As Common.Enums.NameTitle)
                Me(Me.m_Report_templateTable.Name_title_kbnColumn) = value
            End Set
        End Property

        Public Property Diseasename() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.DiseasenameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.DiseasenameColumn) = value
            End Set
        End Property

        Public Property Record() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.RecordColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.RecordColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.SeqColumn) = value
            End Set
        End Property

        Public Property Services() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.ServicesColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.ServicesColumn) = value
            End Set
        End Property

        Public Property Content() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.ContentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.ContentColumn) = value
            End Set
        End Property

        Public Property Institution_name() As String
            Get
                Return CType(Me(Me.m_Report_templateTable.Institution_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Report_templateTable.Institution_nameColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Report_templateTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Report_templateTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Report_templateTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Report_templateTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Report_templateTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Report_templateTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Report_templateTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Report_templateTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsReport_template_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Report_template_idColumn)
        End Function

        Public Function IsReport_template_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Report_template_nameColumn)
        End Function

        Public Function IsInstitution_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Institution_idColumn)
        End Function

        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.ZipcodeColumn)
        End Function

        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Address1Column)
        End Function

        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Address2Column)
        End Function

        Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.DoctorColumn)
        End Function

        Public Function IsName_title_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Name_title_kbnColumn)
        End Function

        Public Function IsDiseasenameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.DiseasenameColumn)
        End Function

        Public Function IsRecordColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.RecordColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.RemarksColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.SeqColumn)
        End Function

        Public Function IsServicesColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.ServicesColumn)
        End Function

        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.ContentColumn)
        End Function

        Public Function IsInstitution_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Institution_nameColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Report_templateTable.Data_stateColumn)
        End Function

        Public Sub SetReport_template_idColumnNull()
            Me(Me.m_Report_templateTable.Report_template_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReport_template_nameColumnNull()
            Me(Me.m_Report_templateTable.Report_template_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInstitution_idColumnNull()
            Me(Me.m_Report_templateTable.Institution_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetZipcodeColumnNull()
            Me(Me.m_Report_templateTable.ZipcodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress1ColumnNull()
            Me(Me.m_Report_templateTable.Address1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress2ColumnNull()
            Me(Me.m_Report_templateTable.Address2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDoctorColumnNull()
            Me(Me.m_Report_templateTable.DoctorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetName_title_kbnColumnNull()
            Me(Me.m_Report_templateTable.Name_title_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDiseasenameColumnNull()
            Me(Me.m_Report_templateTable.DiseasenameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRecordColumnNull()
            Me(Me.m_Report_templateTable.RecordColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_Report_templateTable.RemarksColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Report_templateTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetServicesColumnNull()
            Me(Me.m_Report_templateTable.ServicesColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetContentColumnNull()
            Me(Me.m_Report_templateTable.ContentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInstitution_nameColumnNull()
            Me(Me.m_Report_templateTable.Institution_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Report_templateTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Report_templateTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Report_templateTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Report_templateTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Report_templateTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Report_templateTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
