Option Strict Off
Option Explicit On

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ExistenceRow
    Inherits System.Data.DataRow

    Private m_ExistenceTable As ExistenceTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_ExistenceTable = CType(Me.Table, ExistenceTable)
    End Sub

    Public Property Existence_id() As Integer
        Get
            Return CType(Me(Me.m_ExistenceTable.Existence_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExistenceTable.Existence_idColumn) = value
        End Set
    End Property

    Public Property Henkou_kbn() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Henkou_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Henkou_kbnColumn) = value
        End Set
    End Property

    Public Property Master_code1() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Master_code1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Master_code1Column) = value
        End Set
    End Property

    Public Property Master_name1() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Master_name1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Master_name1Column) = value
        End Set
    End Property

    Public Property Check_code() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Check_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Check_codeColumn) = value
        End Set
    End Property

    Public Property Check_name() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Check_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Check_nameColumn) = value
        End Set
    End Property

    Public Property Other1() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Other1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Other1Column) = value
        End Set
    End Property

    Public Property Henkou_date() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Henkou_dateColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Henkou_dateColumn) = value
        End Set
    End Property

    Public Property Haishi_date() As String
        Get
            Return CType(Me(Me.m_ExistenceTable.Haishi_dateColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExistenceTable.Haishi_dateColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            Return CType(Me(Me.m_ExistenceTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExistenceTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_ExistenceTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExistenceTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_ExistenceTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExistenceTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_ExistenceTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExistenceTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_ExistenceTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExistenceTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_ExistenceTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExistenceTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_ExistenceTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_ExistenceTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsExistence_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Existence_idColumn)
    End Function

    Public Function IsHenkou_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Henkou_kbnColumn)
    End Function

    Public Function IsMaster_code1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Master_code1Column)
    End Function

    Public Function IsMaster_name1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Master_name1Column)
    End Function

    Public Function IsCheck_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Check_codeColumn)
    End Function

    Public Function IsCheck_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Check_nameColumn)
    End Function

    Public Function IsOther1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Other1Column)
    End Function

    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Henkou_dateColumn)
    End Function

    Public Function IsHaishi_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Haishi_dateColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.End_dateColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExistenceTable.Data_stateColumn)
    End Function

    Public Sub SetExistence_idColumnNull()
        Me(Me.m_ExistenceTable.Existence_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHenkou_kbnColumnNull()
        Me(Me.m_ExistenceTable.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_code1ColumnNull()
        Me(Me.m_ExistenceTable.Master_code1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_name1ColumnNull()
        Me(Me.m_ExistenceTable.Master_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetCheck_codeColumnNull()
        Me(Me.m_ExistenceTable.Check_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCheck_nameColumnNull()
        Me(Me.m_ExistenceTable.Check_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOther1ColumnNull()
        Me(Me.m_ExistenceTable.Other1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_ExistenceTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHaishi_dateColumnNull()
        Me(Me.m_ExistenceTable.Haishi_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_ExistenceTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_ExistenceTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_ExistenceTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_ExistenceTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_ExistenceTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_ExistenceTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_ExistenceTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Expression_groupRow
    Inherits System.Data.DataRow

    Private m_Expression_groupTable As Expression_groupTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Expression_groupTable = CType(Me.Table, Expression_groupTable)
    End Sub

    Public Property Group_id() As Integer
        Get
            Return CType(Me(Me.m_Expression_groupTable.Group_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Expression_groupTable.Group_idColumn) = value
        End Set
    End Property

    Public Property Group_name() As String
        Get
            Return CType(Me(Me.m_Expression_groupTable.Group_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Expression_groupTable.Group_nameColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Expression_groupTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Expression_groupTable.SeqColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Expression_groupTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Expression_groupTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Expression_groupTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Expression_groupTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Expression_groupTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Expression_groupTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Expression_groupTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Expression_groupTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Expression_groupTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Expression_groupTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Expression_groupTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Expression_groupTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsGroup_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Group_idColumn)
    End Function

    Public Function IsGroup_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Group_nameColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.SeqColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Expression_groupTable.Data_stateColumn)
    End Function

    Public Sub SetGroup_idColumnNull()
        Me(Me.m_Expression_groupTable.Group_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetGroup_nameColumnNull()
        Me(Me.m_Expression_groupTable.Group_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Expression_groupTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Expression_groupTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Expression_groupTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Expression_groupTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Expression_groupTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Expression_groupTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Expression_groupTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ExpressionRow
    Inherits System.Data.DataRow

    Private m_ExpressionTable As ExpressionTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_ExpressionTable = CType(Me.Table, ExpressionTable)
    End Sub

    Public Property Expression_id() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.Expression_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.Expression_idColumn) = value
        End Set
    End Property

    Public Property Expression() As String
        Get
            Return CType(Me(Me.m_ExpressionTable.ExpressionColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_ExpressionTable.ExpressionColumn) = value
        End Set
    End Property

    Public Property Group_id() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.Group_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.Group_idColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.SeqColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_ExpressionTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExpressionTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_ExpressionTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ExpressionTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_ExpressionTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ExpressionTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_ExpressionTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_ExpressionTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsExpression_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Expression_idColumn)
    End Function

    Public Function IsExpressionColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.ExpressionColumn)
    End Function

    Public Function IsGroup_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Group_idColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.SeqColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ExpressionTable.Data_stateColumn)
    End Function

    Public Sub SetExpression_idColumnNull()
        Me(Me.m_ExpressionTable.Expression_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExpressionColumnNull()
        Me(Me.m_ExpressionTable.ExpressionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetGroup_idColumnNull()
        Me(Me.m_ExpressionTable.Group_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_ExpressionTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_ExpressionTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_ExpressionTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_ExpressionTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_ExpressionTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_ExpressionTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_ExpressionTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Eyeclinic_recordRow
    Inherits System.Data.DataRow

    Private m_Eyeclinic_recordTable As Eyeclinic_recordTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Eyeclinic_recordTable = CType(Me.Table, Eyeclinic_recordTable)
    End Sub

    Public Property Eyeclinic_record_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Eyeclinic_record_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Eyeclinic_record_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Medicalrecord_category_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Medicalrecord_category_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Medicalrecord_category_idColumn) = value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Examination_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Eyeclinic_recordTable.Examination_dateColumn) = value
        End Set
    End Property

    Public Property Medicalrecord_data() As String
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Medicalrecord_dataColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Eyeclinic_recordTable.Medicalrecord_dataColumn) = value
        End Set
    End Property

    Public Property Medicalrecord_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Medicalrecord_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Medicalrecord_idColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Eyeclinic_recordTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Eyeclinic_recordTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Eyeclinic_recordTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Eyeclinic_recordTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Eyeclinic_recordTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Eyeclinic_recordTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsEyeclinic_record_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Eyeclinic_record_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Patient_idColumn)
    End Function

    Public Function IsMedicalrecord_category_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Medicalrecord_category_idColumn)
    End Function

    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Examination_dateColumn)
    End Function

    Public Function IsMedicalrecord_dataColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Medicalrecord_dataColumn)
    End Function

    Public Function IsMedicalrecord_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Medicalrecord_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Eyeclinic_recordTable.Data_stateColumn)
    End Function

    Public Sub SetEyeclinic_record_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Eyeclinic_record_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedicalrecord_category_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Medicalrecord_category_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Examination_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedicalrecord_dataColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Medicalrecord_dataColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedicalrecord_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Medicalrecord_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Eyeclinic_recordTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
