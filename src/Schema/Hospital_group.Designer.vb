Option Strict On
Option Explicit On

Imports FENDAZA.Common

Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_order_setRow
        Inherits DataRow
        Private m_Inspection_order_setTable As Inspection_order_setTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Inspection_order_setTable = CType(Me.Table, Inspection_order_setTable)
        End Sub

        Public Property Level() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.LevelColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.LevelColumn) = value
            End Set
        End Property

        Public Property Inspection_order_set_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Inspection_order_set_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.Inspection_order_set_idColumn) = value
            End Set
        End Property

        Public Property Parent_inspection_order_set_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Parent_inspection_order_set_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.Parent_inspection_order_set_idColumn) = value
            End Set
        End Property

        Public Property Inspection_order_set_name() As String
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Inspection_order_set_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_order_setTable.Inspection_order_set_nameColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_setTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_setTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_order_setTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_order_setTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Inspection_order_setTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal value As Enums.DataState)
                Me(Me.m_Inspection_order_setTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsLevelColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.LevelColumn)
        End Function

        Public Function IsInspection_order_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Inspection_order_set_idColumn)
        End Function

        Public Function IsParent_inspection_order_set_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Parent_inspection_order_set_idColumn)
        End Function

        Public Function IsInspection_order_set_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Inspection_order_set_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Expire_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_order_setTable.Data_stateColumn)
        End Function

        Public Sub SetLevelColumnNull()
            Me(Me.m_Inspection_order_setTable.LevelColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_order_set_idColumnNull()
            Me(Me.m_Inspection_order_setTable.Inspection_order_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetParent_inspection_order_set_idColumnNull()
            Me(Me.m_Inspection_order_setTable.Parent_inspection_order_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_order_set_nameColumnNull()
            Me(Me.m_Inspection_order_setTable.Inspection_order_set_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Inspection_order_setTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_Inspection_order_setTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Inspection_order_setTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Inspection_order_setTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Inspection_order_setTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Inspection_order_setTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Inspection_order_setTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Inspection_order_setTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_orderRow
        Inherits DataRow
        Private m_Inspection_orderTable As Inspection_orderTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Inspection_orderTable = CType(Me.Table, Inspection_orderTable)
        End Sub

        Public Property Inspection_order_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Inspection_order_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Inspection_order_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Extract_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Extract_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_orderTable.Extract_dateColumn) = value
            End Set
        End Property

        Public Property Doctor_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Doctor_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Doctor_idColumn) = value
            End Set
        End Property

        Public Property Order_state() As Enums.InspectionOrderState
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Order_stateColumn), Enums.InspectionOrderState)
            End Get
            Set(ByVal value As Enums.InspectionOrderState)
                Me(Me.m_Inspection_orderTable.Order_stateColumn) = value
            End Set
        End Property

        Public Property Order_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Order_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_orderTable.Order_dateColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_orderTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_orderTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_orderTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Inspection_orderTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal value As Enums.DataState)
                Me(Me.m_Inspection_orderTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsInspection_order_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Inspection_order_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Patient_idColumn)
        End Function

        Public Function IsExtract_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Extract_dateColumn)
        End Function

        Public Function IsDoctor_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Doctor_idColumn)
        End Function

        Public Function IsOrder_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Order_stateColumn)
        End Function

        Public Function IsOrder_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Order_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_orderTable.Data_stateColumn)
        End Function

        Public Sub SetInspection_order_idColumnNull()
            Me(Me.m_Inspection_orderTable.Inspection_order_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Inspection_orderTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExtract_dateColumnNull()
            Me(Me.m_Inspection_orderTable.Extract_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDoctor_idColumnNull()
            Me(Me.m_Inspection_orderTable.Doctor_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOrder_stateColumnNull()
            Me(Me.m_Inspection_orderTable.Order_stateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOrder_dateColumnNull()
            Me(Me.m_Inspection_orderTable.Order_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Inspection_orderTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Inspection_orderTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Inspection_orderTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Inspection_orderTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Inspection_orderTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Inspection_orderTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class InstitutionRow
        Inherits DataRow
        Private m_InstitutionTable As InstitutionTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_InstitutionTable = CType(Me.Table, InstitutionTable)
        End Sub

        Public Property Institution_id() As Integer
            Get
                Return CType(Me(Me.m_InstitutionTable.Institution_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_InstitutionTable.Institution_idColumn) = value
            End Set
        End Property

        Public Property Institution_name() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.Institution_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.Institution_nameColumn) = value
            End Set
        End Property

        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.ZipcodeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.ZipcodeColumn) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.Address1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.Address1Column) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.Address2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.Address2Column) = value
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.PhoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.PhoneColumn) = value
            End Set
        End Property

        Public Property Doctor() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.DoctorColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.DoctorColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_InstitutionTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_InstitutionTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_InstitutionTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_InstitutionTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Services() As String
            Get
                Return CType(Me(Me.m_InstitutionTable.ServicesColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_InstitutionTable.ServicesColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_InstitutionTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_InstitutionTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_InstitutionTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_InstitutionTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_InstitutionTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_InstitutionTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_InstitutionTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_InstitutionTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_InstitutionTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_InstitutionTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_InstitutionTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal value As Enums.DataState)
                Me(Me.m_InstitutionTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsInstitution_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Institution_idColumn)
        End Function

        Public Function IsInstitution_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Institution_nameColumn)
        End Function

        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.ZipcodeColumn)
        End Function

        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Address1Column)
        End Function

        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Address2Column)
        End Function

        Public Function IsPhoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.PhoneColumn)
        End Function

        Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.DoctorColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Expire_dateColumn)
        End Function

        Public Function IsServicesColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.ServicesColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_InstitutionTable.Data_stateColumn)
        End Function

        Public Sub SetInstitution_idColumnNull()
            Me(Me.m_InstitutionTable.Institution_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInstitution_nameColumnNull()
            Me(Me.m_InstitutionTable.Institution_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZipcodeColumnNull()
            Me(Me.m_InstitutionTable.ZipcodeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress1ColumnNull()
            Me(Me.m_InstitutionTable.Address1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress2ColumnNull()
            Me(Me.m_InstitutionTable.Address2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetPhoneColumnNull()
            Me(Me.m_InstitutionTable.PhoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDoctorColumnNull()
            Me(Me.m_InstitutionTable.DoctorColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_InstitutionTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_InstitutionTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetServicesColumnNull()
            Me(Me.m_InstitutionTable.ServicesColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_InstitutionTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_InstitutionTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_InstitutionTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_InstitutionTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_InstitutionTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_InstitutionTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
