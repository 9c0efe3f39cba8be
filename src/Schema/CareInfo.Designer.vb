Option Explicit On
Option Infer Off
Option Strict On

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_workTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    Private m_Division_work_idColumn As System.Data.DataColumn
    Private m_Division_work_sum_idColumn As System.Data.DataColumn
    Private m_RennumColumn As System.Data.DataColumn
    Private m_Syoho_kbnColumn As System.Data.DataColumn
    Private m_Division_codeColumn As System.Data.DataColumn
    Private m_Master_codeColumn As System.Data.DataColumn
    Private m_Master_kindColumn As System.Data.DataColumn
    Private m_SuryoColumn As System.Data.DataColumn
    Private m_QuantityColumn As System.Data.DataColumn
    Private m_TensuColumn As System.Data.DataColumn
    Private m_Input_commentColumn As System.Data.DataColumn
    Private m_Input_1Column As System.Data.DataColumn
    Private m_Input_2Column As System.Data.DataColumn
    Private m_Input_3Column As System.Data.DataColumn
    Private m_Input_4Column As System.Data.DataColumn
    Private m_Generic_flgColumn As System.Data.DataColumn
    Private m_Mix_flgColumn As System.Data.DataColumn
    Private m_Disp_suryoColumn As System.Data.DataColumn
    Private m_Disp_unit_codeColumn As System.Data.DataColumn
    Private m_Base_idColumn As System.Data.DataColumn
    Private m_Create_dateColumn As System.Data.DataColumn
    Private m_Create_user_idColumn As System.Data.DataColumn
    Private m_Update_dateColumn As System.Data.DataColumn
    Private m_Update_user_idColumn As System.Data.DataColumn
    Private m_Data_stateColumn As System.Data.DataColumn
    Private m_Bunkatsu1Column As System.Data.DataColumn
    Private m_Bunkatsu2Column As System.Data.DataColumn
    Private m_Bunkatsu3Column As System.Data.DataColumn

    Friend Sub New()
        MyBase.New("Division_workTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As System.Data.DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Division_workRow
        Get
            Return CType(Me.Rows(index), Division_workRow)
        End Get
    End Property

    Friend ReadOnly Property Division_work_idColumn() As System.Data.DataColumn
        Get
            Return m_Division_work_idColumn
        End Get
    End Property

    Friend ReadOnly Property Division_work_sum_idColumn() As System.Data.DataColumn
        Get
            Return m_Division_work_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property RennumColumn() As System.Data.DataColumn
        Get
            Return m_RennumColumn
        End Get
    End Property

    Friend ReadOnly Property Syoho_kbnColumn() As System.Data.DataColumn
        Get
            Return m_Syoho_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Division_codeColumn() As System.Data.DataColumn
        Get
            Return m_Division_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As System.Data.DataColumn
        Get
            Return m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As System.Data.DataColumn
        Get
            Return m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property SuryoColumn() As System.Data.DataColumn
        Get
            Return m_SuryoColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As System.Data.DataColumn
        Get
            Return m_QuantityColumn
        End Get
    End Property

    Friend ReadOnly Property TensuColumn() As System.Data.DataColumn
        Get
            Return m_TensuColumn
        End Get
    End Property

    Friend ReadOnly Property Input_commentColumn() As System.Data.DataColumn
        Get
            Return m_Input_commentColumn
        End Get
    End Property

    Friend ReadOnly Property Input_1Column() As System.Data.DataColumn
        Get
            Return m_Input_1Column
        End Get
    End Property

    Friend ReadOnly Property Input_2Column() As System.Data.DataColumn
        Get
            Return m_Input_2Column
        End Get
    End Property

    Friend ReadOnly Property Input_3Column() As System.Data.DataColumn
        Get
            Return m_Input_3Column
        End Get
    End Property

    Friend ReadOnly Property Input_4Column() As System.Data.DataColumn
        Get
            Return m_Input_4Column
        End Get
    End Property

    Friend ReadOnly Property Generic_flgColumn() As System.Data.DataColumn
        Get
            Return m_Generic_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Mix_flgColumn() As System.Data.DataColumn
        Get
            Return m_Mix_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Disp_suryoColumn() As System.Data.DataColumn
        Get
            Return m_Disp_suryoColumn
        End Get
    End Property

    Friend ReadOnly Property Disp_unit_codeColumn() As System.Data.DataColumn
        Get
            Return m_Disp_unit_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Friend ReadOnly Property Bunkatsu1Column() As System.Data.DataColumn
        Get
            Return m_Bunkatsu1Column
        End Get
    End Property

    Friend ReadOnly Property Bunkatsu2Column() As System.Data.DataColumn
        Get
            Return m_Bunkatsu2Column
        End Get
    End Property

    Friend ReadOnly Property Bunkatsu3Column() As System.Data.DataColumn
        Get
            Return m_Bunkatsu3Column
        End Get
    End Property

    Public Sub AddDivision_workRow(ByVal row As Division_workRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal division_work_id As Integer) As Division_workRow
        Return CType(Me.Rows.Find(New Object() {division_work_id}), Division_workRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As System.Data.DataTable
        Dim cln As Division_workTable = CType(MyBase.Clone, Division_workTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Division_workTable()
    End Function

    Friend Sub InitVars()
        m_Division_work_idColumn = Me.Columns("Division_work_id")
        m_Division_work_sum_idColumn = Me.Columns("Division_work_sum_id")
        m_RennumColumn = Me.Columns("Rennum")
        m_Syoho_kbnColumn = Me.Columns("Syoho_kbn")
        m_Division_codeColumn = Me.Columns("Division_code")
        m_Master_codeColumn = Me.Columns("Master_code")
        m_Master_kindColumn = Me.Columns("Master_kind")
        m_SuryoColumn = Me.Columns("Suryo")
        m_QuantityColumn = Me.Columns("Quantity")
        m_TensuColumn = Me.Columns("Tensu")
        m_Input_commentColumn = Me.Columns("Input_comment")
        m_Input_1Column = Me.Columns("Input_1")
        m_Input_2Column = Me.Columns("Input_2")
        m_Input_3Column = Me.Columns("Input_3")
        m_Input_4Column = Me.Columns("Input_4")
        m_Generic_flgColumn = Me.Columns("Generic_flg")
        m_Mix_flgColumn = Me.Columns("Mix_flg")
        m_Disp_suryoColumn = Me.Columns("Disp_suryo")
        m_Disp_unit_codeColumn = Me.Columns("Disp_unit_code")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
        m_Bunkatsu1Column = Me.Columns("Bunkatsu1")
        m_Bunkatsu2Column = Me.Columns("Bunkatsu2")
        m_Bunkatsu3Column = Me.Columns("Bunkatsu3")
    End Sub

    Friend Sub InitClass()
        m_Division_work_idColumn = New System.Data.DataColumn("Division_work_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Division_work_idColumn)
        m_Division_work_idColumn.AllowDBNull = False
        m_Division_work_idColumn.Caption = "Division_work_id"
        m_Division_work_sum_idColumn = New System.Data.DataColumn("Division_work_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Division_work_sum_idColumn)
        m_Division_work_sum_idColumn.AllowDBNull = False
        m_Division_work_sum_idColumn.Caption = "Division_work_sum_id"
        m_RennumColumn = New System.Data.DataColumn("Rennum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_RennumColumn)
        m_RennumColumn.AllowDBNull = False
        m_RennumColumn.Caption = "Rennum"
        m_Syoho_kbnColumn = New System.Data.DataColumn("Syoho_kbn", GetType(FENDAZA.Common.Enums.ShohoKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Syoho_kbnColumn)
        m_Syoho_kbnColumn.AllowDBNull = True
        m_Syoho_kbnColumn.Caption = "Syoho_kbn"
        m_Division_codeColumn = New System.Data.DataColumn("Division_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Division_codeColumn)
        m_Division_codeColumn.AllowDBNull = True
        m_Division_codeColumn.Caption = "Division_code"
        m_Master_codeColumn = New System.Data.DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Master_codeColumn)
        m_Master_codeColumn.AllowDBNull = True
        m_Master_codeColumn.Caption = "Master_code"
        m_Master_kindColumn = New System.Data.DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Master_kindColumn)
        m_Master_kindColumn.AllowDBNull = True
        m_Master_kindColumn.Caption = "Master_kind"
        m_SuryoColumn = New System.Data.DataColumn("Suryo", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_SuryoColumn)
        m_SuryoColumn.AllowDBNull = True
        m_SuryoColumn.Caption = "Suryo"
        m_QuantityColumn = New System.Data.DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_QuantityColumn)
        m_QuantityColumn.AllowDBNull = True
        m_QuantityColumn.Caption = "Quantity"
        m_TensuColumn = New System.Data.DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_TensuColumn)
        m_TensuColumn.AllowDBNull = True
        m_TensuColumn.Caption = "Tensu"
        m_Input_commentColumn = New System.Data.DataColumn("Input_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Input_commentColumn)
        m_Input_commentColumn.AllowDBNull = True
        m_Input_commentColumn.Caption = "Input_comment"
        m_Input_1Column = New System.Data.DataColumn("Input_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Input_1Column)
        m_Input_1Column.AllowDBNull = True
        m_Input_1Column.Caption = "Input_1"
        m_Input_2Column = New System.Data.DataColumn("Input_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Input_2Column)
        m_Input_2Column.AllowDBNull = True
        m_Input_2Column.Caption = "Input_2"
        m_Input_3Column = New System.Data.DataColumn("Input_3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Input_3Column)
        m_Input_3Column.AllowDBNull = True
        m_Input_3Column.Caption = "Input_3"
        m_Input_4Column = New System.Data.DataColumn("Input_4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Input_4Column)
        m_Input_4Column.AllowDBNull = True
        m_Input_4Column.Caption = "Input_4"
        m_Generic_flgColumn = New System.Data.DataColumn("Generic_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Generic_flgColumn)
        m_Generic_flgColumn.AllowDBNull = True
        m_Generic_flgColumn.Caption = "Generic_flg"
        m_Mix_flgColumn = New System.Data.DataColumn("Mix_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mix_flgColumn)
        m_Mix_flgColumn.AllowDBNull = True
        m_Mix_flgColumn.Caption = "Mix_flg"
        m_Disp_suryoColumn = New System.Data.DataColumn("Disp_suryo", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Disp_suryoColumn)
        m_Disp_suryoColumn.AllowDBNull = True
        m_Disp_suryoColumn.Caption = "Disp_suryo"
        m_Disp_unit_codeColumn = New System.Data.DataColumn("Disp_unit_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Disp_unit_codeColumn)
        m_Disp_unit_codeColumn.AllowDBNull = True
        m_Disp_unit_codeColumn.Caption = "Disp_unit_code"
        m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
        m_Bunkatsu1Column = New System.Data.DataColumn("Bunkatsu1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Bunkatsu1Column)
        m_Bunkatsu1Column.AllowDBNull = True
        m_Bunkatsu1Column.Caption = "Bunkatsu1"
        m_Bunkatsu2Column = New System.Data.DataColumn("Bunkatsu2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Bunkatsu2Column)
        m_Bunkatsu2Column.AllowDBNull = True
        m_Bunkatsu2Column.Caption = "Bunkatsu2"
        m_Bunkatsu3Column = New System.Data.DataColumn("Bunkatsu3", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Bunkatsu3Column)
        m_Bunkatsu3Column.AllowDBNull = True
        m_Bunkatsu3Column.Caption = "Bunkatsu3"
    End Sub

    Public Function NewDivision_workRow() As Division_workRow
        Return CType(Me.NewRow, Division_workRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
        Return New Division_workRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_workRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveDivision_workRow(ByVal row As Division_workRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddDivision_workRow() As Division_workRow
        Dim rowDivision_workRow As Division_workRow = CType(Me.NewRow, Division_workRow)
        rowDivision_workRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowDivision_workRow)
        Return rowDivision_workRow
    End Function

End Class

    <System.Diagnostics.DebuggerStepThrough()> _
Public Class Dm_controlTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    Private m_Dm_control_idColumn As System.Data.DataColumn
    Private m_Print_dateColumn As System.Data.DataColumn
    Private m_TitleColumn As System.Data.DataColumn
    Private m_Base_idColumn As System.Data.DataColumn
    Private m_Create_dateColumn As System.Data.DataColumn
    Private m_Create_user_idColumn As System.Data.DataColumn
    Private m_Update_dateColumn As System.Data.DataColumn
    Private m_Update_user_idColumn As System.Data.DataColumn
    Private m_Data_stateColumn As System.Data.DataColumn

    Friend Sub New()
        MyBase.New("Dm_controlTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As System.Data.DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Dm_controlRow
        Get
            Return CType(Me.Rows(index), Dm_controlRow)
        End Get
    End Property

    Friend ReadOnly Property Dm_control_idColumn() As System.Data.DataColumn
        Get
            Return m_Dm_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property Print_dateColumn() As System.Data.DataColumn
        Get
            Return m_Print_dateColumn
        End Get
    End Property

    Friend ReadOnly Property TitleColumn() As System.Data.DataColumn
        Get
            Return m_TitleColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Public Sub AddDm_controlRow(ByVal row As Dm_controlRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal dm_control_id As Integer) As Dm_controlRow
        Return CType(Me.Rows.Find(New Object() {dm_control_id}), Dm_controlRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As System.Data.DataTable
        Dim cln As Dm_controlTable = CType(MyBase.Clone, Dm_controlTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Dm_controlTable()
    End Function

    Friend Sub InitVars()
        m_Dm_control_idColumn = Me.Columns("Dm_control_id")
        m_Print_dateColumn = Me.Columns("Print_date")
        m_TitleColumn = Me.Columns("Title")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Dm_control_idColumn = New System.Data.DataColumn("Dm_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Dm_control_idColumn)
        m_Dm_control_idColumn.AllowDBNull = False
        m_Dm_control_idColumn.Caption = "Dm_control_id"
        m_Print_dateColumn = New System.Data.DataColumn("Print_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Print_dateColumn)
        m_Print_dateColumn.AllowDBNull = False
        m_Print_dateColumn.Caption = "Print_date"
        m_TitleColumn = New System.Data.DataColumn("Title", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_TitleColumn)
        m_TitleColumn.AllowDBNull = False
        m_TitleColumn.Caption = "Title"
        m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewDm_controlRow() As Dm_controlRow
        Return CType(Me.NewRow, Dm_controlRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
        Return New Dm_controlRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Dm_controlRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveDm_controlRow(ByVal row As Dm_controlRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddDm_controlRow() As Dm_controlRow
        Dim row As Dm_controlRow = CType(Me.NewRow, Dm_controlRow)
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function


End Class
End Namespace
