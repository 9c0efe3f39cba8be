Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Facilities_standard_masterRow
    Inherits Global.System.Data.DataRow
    
    Private tableFacilities_standard_master As Facilities_standard_masterTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableFacilities_standard_master = CType(Me.Table,Facilities_standard_masterTable)
    End Sub
    
    Public Property Shisetu_kind() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Shisetu_kindColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Shisetu_kindColumn) = value
        End Set
    End Property
    
    Public Property Shisetu_name() As String
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Shisetu_nameColumn),String)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Shisetu_nameColumn) = value
        End Set
    End Property
    
    Public Property Flag() As Boolean
        Get
            Return CType(Me(Me.tableFacilities_standard_master.FlagColumn),Boolean)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.FlagColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_master.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.tableFacilities_standard_master.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.tableFacilities_standard_master.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsShisetu_kindColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Shisetu_kindColumn)
    End Function
    
    Public Function IsShisetu_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Shisetu_nameColumn)
    End Function
    
    Public Function IsFlagColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.FlagColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_master.Data_stateColumn)
    End Function
    
    Public Sub SetShisetu_kindColumnNull()
        Me(Me.tableFacilities_standard_master.Shisetu_kindColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetShisetu_nameColumnNull()
        Me(Me.tableFacilities_standard_master.Shisetu_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFlagColumnNull()
        Me(Me.tableFacilities_standard_master.FlagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.tableFacilities_standard_master.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.tableFacilities_standard_master.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.tableFacilities_standard_master.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.tableFacilities_standard_master.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.tableFacilities_standard_master.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.tableFacilities_standard_master.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Facilities_standard_userRow
    Inherits Global.System.Data.DataRow
    
    Private tableFacilities_standard_user As Facilities_standard_userTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableFacilities_standard_user = CType(Me.Table,Facilities_standard_userTable)
    End Sub
    
    Public Property Facilities_standard_user_code() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Facilities_standard_user_codeColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Facilities_standard_user_codeColumn) = value
        End Set
    End Property
    
    Public Property Facilities_standard_user_name() As String
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Facilities_standard_user_nameColumn),String)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Facilities_standard_user_nameColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard_user.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.tableFacilities_standard_user.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.tableFacilities_standard_user.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsFacilities_standard_user_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Facilities_standard_user_codeColumn)
    End Function
    
    Public Function IsFacilities_standard_user_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Facilities_standard_user_nameColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard_user.Data_stateColumn)
    End Function
    
    Public Sub SetFacilities_standard_user_codeColumnNull()
        Me(Me.tableFacilities_standard_user.Facilities_standard_user_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFacilities_standard_user_nameColumnNull()
        Me(Me.tableFacilities_standard_user.Facilities_standard_user_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.tableFacilities_standard_user.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.tableFacilities_standard_user.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.tableFacilities_standard_user.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.tableFacilities_standard_user.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.tableFacilities_standard_user.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.tableFacilities_standard_user.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Facilities_standardRow
    Inherits Global.System.Data.DataRow
    
    Private tableFacilities_standard As Facilities_standardTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableFacilities_standard = CType(Me.Table,Facilities_standardTable)
    End Sub
    
    Public Property Facilities_standard_code() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard.Facilities_standard_codeColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard.Facilities_standard_codeColumn) = value
        End Set
    End Property
    
    Public Property Facilities_standard_name() As String
        Get
            Return CType(Me(Me.tableFacilities_standard.Facilities_standard_nameColumn),String)
        End Get
        Set
            Me(Me.tableFacilities_standard.Facilities_standard_nameColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.tableFacilities_standard.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.tableFacilities_standard.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.tableFacilities_standard.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFacilities_standard.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.tableFacilities_standard.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.tableFacilities_standard.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsFacilities_standard_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Facilities_standard_codeColumn)
    End Function
    
    Public Function IsFacilities_standard_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Facilities_standard_nameColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.tableFacilities_standard.Data_stateColumn)
    End Function
    
    Public Sub SetFacilities_standard_codeColumnNull()
        Me(Me.tableFacilities_standard.Facilities_standard_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFacilities_standard_nameColumnNull()
        Me(Me.tableFacilities_standard.Facilities_standard_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.tableFacilities_standard.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.tableFacilities_standard.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.tableFacilities_standard.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.tableFacilities_standard.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.tableFacilities_standard.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Food_allergy_viewRow
    Inherits Global.System.Data.DataRow
    
    Private tableFood_allergy_view As Food_allergy_viewTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableFood_allergy_view = CType(Me.Table,Food_allergy_viewTable)
    End Sub
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableFood_allergy_view.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFood_allergy_view.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Food_code() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.Food_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.Food_codeColumn) = value
        End Set
    End Property
    
    Public Property Name() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.NameColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.NameColumn) = value
        End Set
    End Property
    
    Public Property FoodName() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.FoodNameColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.FoodNameColumn) = value
        End Set
    End Property
    
    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.Drug_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.Drug_codeColumn) = value
        End Set
    End Property
    
    Public Property Drug_name() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.Drug_nameColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.Drug_nameColumn) = value
        End Set
    End Property
    
    Public Property Kwd_prm_code() As String
        Get
            Return CType(Me(Me.tableFood_allergy_view.Kwd_prm_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_allergy_view.Kwd_prm_codeColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.Patient_idColumn)
    End Function
    
    Public Function IsFood_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.Food_codeColumn)
    End Function
    
    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.NameColumn)
    End Function
    
    Public Function IsFoodNameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.FoodNameColumn)
    End Function
    
    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.Drug_codeColumn)
    End Function
    
    Public Function IsDrug_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.Drug_nameColumn)
    End Function
    
    Public Function IsKwd_prm_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_allergy_view.Kwd_prm_codeColumn)
    End Function
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableFood_allergy_view.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFood_codeColumnNull()
        Me(Me.tableFood_allergy_view.Food_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetNameColumnNull()
        Me(Me.tableFood_allergy_view.NameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFoodNameColumnNull()
        Me(Me.tableFood_allergy_view.FoodNameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDrug_codeColumnNull()
        Me(Me.tableFood_allergy_view.Drug_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDrug_nameColumnNull()
        Me(Me.tableFood_allergy_view.Drug_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKwd_prm_codeColumnNull()
        Me(Me.tableFood_allergy_view.Kwd_prm_codeColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Food_arerugi_viewRow
    Inherits Global.System.Data.DataRow
    
    Private tableFood_arerugi_view As Food_arerugi_viewTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableFood_arerugi_view = CType(Me.Table,Food_arerugi_viewTable)
    End Sub
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableFood_arerugi_view.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Food_code() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.Food_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.Food_codeColumn) = value
        End Set
    End Property
    
    Public Property Name() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.NameColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.NameColumn) = value
        End Set
    End Property
    
    Public Property FoodName() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.FoodNameColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.FoodNameColumn) = value
        End Set
    End Property
    
    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.Drug_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.Drug_codeColumn) = value
        End Set
    End Property
    
    Public Property Drug_name() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.Drug_nameColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.Drug_nameColumn) = value
        End Set
    End Property
    
    Public Property Kwd_prm_code() As String
        Get
            Return CType(Me(Me.tableFood_arerugi_view.Kwd_prm_codeColumn),String)
        End Get
        Set
            Me(Me.tableFood_arerugi_view.Kwd_prm_codeColumn) = value
        End Set
    End Property
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.Patient_idColumn)
    End Function
    
    Public Function IsFood_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.Food_codeColumn)
    End Function
    
    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.NameColumn)
    End Function
    
    Public Function IsFoodNameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.FoodNameColumn)
    End Function
    
    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.Drug_codeColumn)
    End Function
    
    Public Function IsDrug_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.Drug_nameColumn)
    End Function
    
    Public Function IsKwd_prm_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableFood_arerugi_view.Kwd_prm_codeColumn)
    End Function
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableFood_arerugi_view.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFood_codeColumnNull()
        Me(Me.tableFood_arerugi_view.Food_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetNameColumnNull()
        Me(Me.tableFood_arerugi_view.NameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetFoodNameColumnNull()
        Me(Me.tableFood_arerugi_view.FoodNameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDrug_codeColumnNull()
        Me(Me.tableFood_arerugi_view.Drug_codeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDrug_nameColumnNull()
        Me(Me.tableFood_arerugi_view.Drug_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetKwd_prm_codeColumnNull()
        Me(Me.tableFood_arerugi_view.Kwd_prm_codeColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
