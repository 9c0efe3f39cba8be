Option Strict Off
Option Explicit On

Imports System


Imports System.Data



Namespace Schema
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class IntroductionRow
        Inherits DataRow
        
        Private m_IntroductionTable As IntroductionTable
        
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_IntroductionTable = CType(Me.Table,IntroductionTable)
        End Sub
        
        Public Property Introduction_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Introduction_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Introduction_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Created_date() As Date
            Get
                Return CType(Me(Me.m_IntroductionTable.Created_dateColumn),Date)
            End Get
            Set
                Me(Me.m_IntroductionTable.Created_dateColumn) = value
            End Set
        End Property
        
        Public Property Institution_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Institution_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Institution_idColumn) = value
            End Set
        End Property
        
        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.ZipcodeColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.ZipcodeColumn) = value
            End Set
        End Property
        
        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.Address1Column),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.Address1Column) = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.Address2Column),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.Address2Column) = value
            End Set
        End Property
        
        Public Property Doctor() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.DoctorColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.DoctorColumn) = value
            End Set
        End Property
        
        Public Property Name_title_kbn() As FENDAZA.Common.Enums.NameTitle
            Get
                Return CType(CType(Me(Me.m_IntroductionTable.Name_title_kbnColumn),Integer),FENDAZA.Common.Enums.NameTitle)
            End Get
            Set
                Me(Me.m_IntroductionTable.Name_title_kbnColumn) = value
            End Set
        End Property
        
        Public Property Diseasename() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.DiseasenameColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.DiseasenameColumn) = value
            End Set
        End Property
        
        Public Property Introduction_goal() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.Introduction_goalColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.Introduction_goalColumn) = value
            End Set
        End Property
        
        Public Property Anamnesis() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.AnamnesisColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.AnamnesisColumn) = value
            End Set
        End Property
        
        Public Property Condition() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.ConditionColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.ConditionColumn) = value
            End Set
        End Property
        
        Public Property Meidcal() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.MeidcalColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.MeidcalColumn) = value
            End Set
        End Property
        
        Public Property Drug_now() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.Drug_nowColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.Drug_nowColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.RemarksColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.RemarksColumn) = value
            End Set
        End Property
        
        Public Property Services() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.ServicesColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.ServicesColumn) = value
            End Set
        End Property
        
        Public Property Content() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.ContentColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.ContentColumn) = value
            End Set
        End Property
        
        Public Property Institution_name() As String
            Get
                Return CType(Me(Me.m_IntroductionTable.Institution_nameColumn),String)
            End Get
            Set
                Me(Me.m_IntroductionTable.Institution_nameColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_IntroductionTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_IntroductionTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_IntroductionTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_IntroductionTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_IntroductionTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_IntroductionTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_IntroductionTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_IntroductionTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsIntroduction_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Introduction_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Patient_idColumn)
        End Function
        
        Public Function IsCreated_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Created_dateColumn)
        End Function
        
        Public Function IsInstitution_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Institution_idColumn)
        End Function
        
        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.ZipcodeColumn)
        End Function
        
        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Address1Column)
        End Function
        
        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Address2Column)
        End Function
        
        Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.DoctorColumn)
        End Function
        
        Public Function IsName_title_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Name_title_kbnColumn)
        End Function
        
        Public Function IsDiseasenameColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.DiseasenameColumn)
        End Function
        
        Public Function IsIntroduction_goalColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Introduction_goalColumn)
        End Function
        
        Public Function IsAnamnesisColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.AnamnesisColumn)
        End Function
        
        Public Function IsConditionColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.ConditionColumn)
        End Function
        
        Public Function IsMeidcalColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.MeidcalColumn)
        End Function
        
        Public Function IsDrug_nowColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Drug_nowColumn)
        End Function
        
        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.RemarksColumn)
        End Function
        
        Public Function IsServicesColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.ServicesColumn)
        End Function
        
        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.ContentColumn)
        End Function
        
        Public Function IsInstitution_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Institution_nameColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_IntroductionTable.Data_stateColumn)
        End Function
        
        Public Sub SetIntroduction_idColumnNull()
            Me(Me.m_IntroductionTable.Introduction_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_IntroductionTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreated_dateColumnNull()
            Me(Me.m_IntroductionTable.Created_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInstitution_idColumnNull()
            Me(Me.m_IntroductionTable.Institution_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZipcodeColumnNull()
            Me(Me.m_IntroductionTable.ZipcodeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress1ColumnNull()
            Me(Me.m_IntroductionTable.Address1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress2ColumnNull()
            Me(Me.m_IntroductionTable.Address2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDoctorColumnNull()
            Me(Me.m_IntroductionTable.DoctorColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetName_title_kbnColumnNull()
            Me(Me.m_IntroductionTable.Name_title_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDiseasenameColumnNull()
            Me(Me.m_IntroductionTable.DiseasenameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduction_goalColumnNull()
            Me(Me.m_IntroductionTable.Introduction_goalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAnamnesisColumnNull()
            Me(Me.m_IntroductionTable.AnamnesisColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetConditionColumnNull()
            Me(Me.m_IntroductionTable.ConditionColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMeidcalColumnNull()
            Me(Me.m_IntroductionTable.MeidcalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrug_nowColumnNull()
            Me(Me.m_IntroductionTable.Drug_nowColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetRemarksColumnNull()
            Me(Me.m_IntroductionTable.RemarksColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetServicesColumnNull()
            Me(Me.m_IntroductionTable.ServicesColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContentColumnNull()
            Me(Me.m_IntroductionTable.ContentColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInstitution_nameColumnNull()
            Me(Me.m_IntroductionTable.Institution_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_IntroductionTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_IntroductionTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_IntroductionTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_IntroductionTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_IntroductionTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_IntroductionTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class JyukyuNoCityRow
        Inherits DataRow
        
        Private m_JyukyuNoCityTable As JyukyuNoCityTable
        
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_JyukyuNoCityTable = CType(Me.Table,JyukyuNoCityTable)
        End Sub
        
        Public Property JyukyuNoCity_ID() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.JyukyuNoCity_IDColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.JyukyuNoCity_IDColumn) = value
            End Set
        End Property
        
        Public Property CityName() As String
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.CityNameColumn),String)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.CityNameColumn) = value
            End Set
        End Property
        
        Public Property JyukyuNo() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.JyukyuNoColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.JyukyuNoColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Expire_dateColumn),Date)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Expire_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_JyukyuNoCityTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_JyukyuNoCityTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_JyukyuNoCityTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsJyukyuNoColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.JyukyuNoColumn)
        End Function
        
        Public Function IsCityNameColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.CityNameColumn)
        End Function
        
        Public Function IsJyukyuNoCity_IDColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.JyukyuNoCity_IDColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.SeqColumn)
        End Function
        
        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Expire_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_JyukyuNoCityTable.Data_stateColumn)
        End Function
        
        Public Sub SetJyukyuNoCity_IDColumnColumnNull()
            Me(Me.m_JyukyuNoCityTable.JyukyuNoCity_IDColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCityNameColumnNull()
            Me(Me.m_JyukyuNoCityTable.CityNameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetJyukyuNoColumnNull()
            Me(Me.m_JyukyuNoCityTable.JyukyuNoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_JyukyuNoCityTable.SeqColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_JyukyuNoCityTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_JyukyuNoCityTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_JyukyuNoCityTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_JyukyuNoCityTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_JyukyuNoCityTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_JyukyuNoCityTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_JyukyuNoCityTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class KinkiReceLink_viewRow
        Inherits DataRow
        
        Private m_KinkiReceLink_viewTable As KinkiReceLink_viewTable
        
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_KinkiReceLink_viewTable = CType(Me.Table,KinkiReceLink_viewTable)
        End Sub
        
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Drug_codeColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Drug_codeColumn) = value
            End Set
        End Property
        
        Public Property Drug_name() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Drug_nameColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Drug_nameColumn) = value
            End Set
        End Property
        
        Public Property Kwd_prm_code() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Kwd_prm_codeColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Kwd_prm_codeColumn) = value
            End Set
        End Property
        
        Public Property Wrd_name() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Wrd_nameColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Wrd_nameColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_code() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_codeColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_codeColumn) = value
            End Set
        End Property
        
        Public Property Wrd_rece_matching() As String
            Get
                Return CType(Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_matchingColumn),String)
            End Get
            Set
                Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_matchingColumn) = value
            End Set
        End Property
        
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Drug_codeColumn)
        End Function
        
        Public Function IsDrug_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Drug_nameColumn)
        End Function
        
        Public Function IsKwd_prm_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Kwd_prm_codeColumn)
        End Function
        
        Public Function IsWrd_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Wrd_nameColumn)
        End Function
        
        Public Function IsWrd_rece_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Wrd_rece_codeColumn)
        End Function
        
        Public Function IsWrd_rece_matchingColumnNull() As Boolean
            Return Me.IsNull(Me.m_KinkiReceLink_viewTable.Wrd_rece_matchingColumn)
        End Function
        
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Drug_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrug_nameColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Drug_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKwd_prm_codeColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Kwd_prm_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_nameColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Wrd_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_codeColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetWrd_rece_matchingColumnNull()
            Me(Me.m_KinkiReceLink_viewTable.Wrd_rece_matchingColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
