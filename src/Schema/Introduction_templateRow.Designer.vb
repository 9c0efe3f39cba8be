Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Introduction_templateRow
    Inherits System.Data.DataRow

    Private m_Introduction_templateTable As Introduction_templateTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)

        Me.m_Introduction_templateTable = CType(Me.Table, Introduction_templateTable)
    End Sub

    Public Property Introduction_template_id() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Introduction_template_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.Introduction_template_idColumn) = value
        End Set
    End Property

    Public Property Introduction_template_name() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Introduction_template_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Introduction_template_nameColumn) = value
        End Set
    End Property

    Public Property Institution_id() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Institution_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.Institution_idColumn) = value
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.ZipcodeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.ZipcodeColumn) = value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Address1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Address1Column) = value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Address2Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Address2Column) = value
        End Set
    End Property

    Public Property Doctor() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.DoctorColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.DoctorColumn) = value
        End Set
    End Property

    Public Property Name_title_kbn() As Global.FENDAZA.Common.Enums.NameTitle
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Name_title_kbnColumn), Global.FENDAZA.Common.Enums.NameTitle)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.NameTitle)
            Me(Me.m_Introduction_templateTable.Name_title_kbnColumn) = value
        End Set
    End Property

    Public Property Diseasename() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.DiseasenameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.DiseasenameColumn) = value
        End Set
    End Property

    Public Property Introduction_goal() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Introduction_goalColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Introduction_goalColumn) = value
        End Set
    End Property

    Public Property Anamnesis() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.AnamnesisColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.AnamnesisColumn) = value
        End Set
    End Property

    Public Property Condition() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.ConditionColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.ConditionColumn) = value
        End Set
    End Property

    Public Property Meidcal() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.MeidcalColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.MeidcalColumn) = value
        End Set
    End Property

    Public Property Drug_now() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Drug_nowColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Drug_nowColumn) = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.RemarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.RemarksColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.SeqColumn) = value
        End Set
    End Property

    Public Property Services() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.ServicesColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.ServicesColumn) = value
        End Set
    End Property

    Public Property Content() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.ContentColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.ContentColumn) = value
        End Set
    End Property

    Public Property Institution_name() As String
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Institution_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduction_templateTable.Institution_nameColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Introduction_templateTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Introduction_templateTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduction_templateTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Introduction_templateTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Introduction_templateTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsIntroduction_template_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Introduction_template_idColumn)
    End Function

    Public Function IsIntroduction_template_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Introduction_template_nameColumn)
    End Function

    Public Function IsInstitution_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Institution_idColumn)
    End Function

    Public Function IsZipcodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.ZipcodeColumn)
    End Function

    Public Function IsAddress1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Address1Column)
    End Function

    Public Function IsAddress2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Address2Column)
    End Function

    Public Function IsDoctorColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.DoctorColumn)
    End Function

    Public Function IsName_title_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Name_title_kbnColumn)
    End Function

    Public Function IsDiseasenameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.DiseasenameColumn)
    End Function

    Public Function IsIntroduction_goalColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Introduction_goalColumn)
    End Function

    Public Function IsAnamnesisColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.AnamnesisColumn)
    End Function

    Public Function IsConditionColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.ConditionColumn)
    End Function

    Public Function IsMeidcalColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.MeidcalColumn)
    End Function

    Public Function IsDrug_nowColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Drug_nowColumn)
    End Function

    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.RemarksColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.SeqColumn)
    End Function

    Public Function IsServicesColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.ServicesColumn)
    End Function

    Public Function IsContentColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.ContentColumn)
    End Function

    Public Function IsInstitution_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Institution_nameColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduction_templateTable.Data_stateColumn)
    End Function

    Public Sub SetIntroduction_template_idColumnNull()
        Me(Me.m_Introduction_templateTable.Introduction_template_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIntroduction_template_nameColumnNull()
        Me(Me.m_Introduction_templateTable.Introduction_template_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInstitution_idColumnNull()
        Me(Me.m_Introduction_templateTable.Institution_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetZipcodeColumnNull()
        Me(Me.m_Introduction_templateTable.ZipcodeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress1ColumnNull()
        Me(Me.m_Introduction_templateTable.Address1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress2ColumnNull()
        Me(Me.m_Introduction_templateTable.Address2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetDoctorColumnNull()
        Me(Me.m_Introduction_templateTable.DoctorColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetName_title_kbnColumnNull()
        Me(Me.m_Introduction_templateTable.Name_title_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDiseasenameColumnNull()
        Me(Me.m_Introduction_templateTable.DiseasenameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIntroduction_goalColumnNull()
        Me(Me.m_Introduction_templateTable.Introduction_goalColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAnamnesisColumnNull()
        Me(Me.m_Introduction_templateTable.AnamnesisColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetConditionColumnNull()
        Me(Me.m_Introduction_templateTable.ConditionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMeidcalColumnNull()
        Me(Me.m_Introduction_templateTable.MeidcalColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_nowColumnNull()
        Me(Me.m_Introduction_templateTable.Drug_nowColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRemarksColumnNull()
        Me(Me.m_Introduction_templateTable.RemarksColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Introduction_templateTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetServicesColumnNull()
        Me(Me.m_Introduction_templateTable.ServicesColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetContentColumnNull()
        Me(Me.m_Introduction_templateTable.ContentColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInstitution_nameColumnNull()
        Me(Me.m_Introduction_templateTable.Institution_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Introduction_templateTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Introduction_templateTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Introduction_templateTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Introduction_templateTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Introduction_templateTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Introduction_templateTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
