Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_drug_allergyTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    Private m_Drug_allergy_idColumn As Global.System.Data.DataColumn

    Private m_Patient_idColumn As Global.System.Data.DataColumn

    Private m_Drug_codeColumn As Global.System.Data.DataColumn

    Private m_Input_dateColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Friend Sub New()
        MyBase.New("Patient_drug_allergyTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Public Default ReadOnly Property Item(ByVal index As Integer) As Patient_drug_allergyRow
        Get
            Return CType(Me.Rows(index), Patient_drug_allergyRow)
        End Get
    End Property

    Friend ReadOnly Property Drug_allergy_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drug_allergy_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Input_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Input_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Public Overloads Sub AddPatient_drug_allergyRow(ByVal row As Patient_drug_allergyRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal drug_allergy_id As Integer) As Patient_drug_allergyRow
        Return CType(Me.Rows.Find(New Object() {drug_allergy_id}), Patient_drug_allergyRow)
    End Function

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Patient_drug_allergyTable = CType(MyBase.Clone, Patient_drug_allergyTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Patient_drug_allergyTable
    End Function

    Friend Sub InitVars()
        m_Drug_allergy_idColumn = MyBase.Columns("Drug_allergy_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Drug_codeColumn = MyBase.Columns("Drug_code")
        m_Input_dateColumn = MyBase.Columns("Input_date")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Drug_allergy_idColumn = New Global.System.Data.DataColumn("Drug_allergy_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drug_allergy_idColumn)
        m_Drug_allergy_idColumn.AllowDBNull = False
        m_Drug_allergy_idColumn.Caption = "Drug_allergy_id"
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"
        m_Drug_codeColumn = New Global.System.Data.DataColumn("Drug_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drug_codeColumn)
        m_Drug_codeColumn.AllowDBNull = True
        m_Drug_codeColumn.Caption = "Drug_code"
        m_Input_dateColumn = New Global.System.Data.DataColumn("Input_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Input_dateColumn)
        m_Input_dateColumn.AllowDBNull = True
        m_Input_dateColumn.Caption = "Input_date"
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewPatient_drug_allergyRow() As Patient_drug_allergyRow
        Return CType(Me.NewRow, Patient_drug_allergyRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Patient_drug_allergyRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Patient_drug_allergyRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)

    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)

    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)

    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)

    End Sub

    Public Sub RemovePatient_drug_allergyRow(ByVal row As Patient_drug_allergyRow)
        Me.Rows.Remove(row)
    End Sub

    Public Overloads Function AddPatient_drug_allergyRow() As Patient_drug_allergyRow
        Dim rowPatient_drug_allergyRow As Patient_drug_allergyRow = CType(Me.NewRow, Patient_drug_allergyRow)
        rowPatient_drug_allergyRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPatient_drug_allergyRow)
        Return rowPatient_drug_allergyRow
    End Function

End Class

'''<summary>
'''Represents the strongly named DataTable class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_food_allergy_viewTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    Private m_Food_allergy_idColumn As Global.System.Data.DataColumn

    Private m_Patient_idColumn As Global.System.Data.DataColumn

    Private m_Food_codeColumn As Global.System.Data.DataColumn

    Private m_FoodNameColumn As Global.System.Data.DataColumn

    Private m_Input_dateColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Friend Sub New()
        MyBase.New("Patient_food_allergy_viewTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Public Default ReadOnly Property Item(ByVal index As Integer) As Patient_food_allergy_viewRow
        Get
            Return CType(Me.Rows(index), Patient_food_allergy_viewRow)
        End Get
    End Property

    Friend ReadOnly Property Food_allergy_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Food_allergy_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Food_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Food_codeColumn
        End Get
    End Property

    Friend ReadOnly Property FoodNameColumn() As Global.System.Data.DataColumn
        Get
            Return m_FoodNameColumn
        End Get
    End Property

    Friend ReadOnly Property Input_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Input_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Public Overloads Sub AddPatient_food_allergy_viewRow(ByVal row As Patient_food_allergy_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal food_allergy_id As Integer) As Patient_food_allergy_viewRow
        Return CType(Me.Rows.Find(New Object() {food_allergy_id}), Patient_food_allergy_viewRow)
    End Function

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Patient_food_allergy_viewTable = CType(MyBase.Clone, Patient_food_allergy_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Patient_food_allergy_viewTable
    End Function

    Friend Sub InitVars()
        m_Food_allergy_idColumn = MyBase.Columns("Food_allergy_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Food_codeColumn = MyBase.Columns("Food_code")
        m_FoodNameColumn = MyBase.Columns("FoodName")
        m_Input_dateColumn = MyBase.Columns("Input_date")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Food_allergy_idColumn = New Global.System.Data.DataColumn("Food_allergy_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Food_allergy_idColumn)
        m_Food_allergy_idColumn.AllowDBNull = False
        m_Food_allergy_idColumn.Caption = "Food_allergy_id"
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"
        m_Food_codeColumn = New Global.System.Data.DataColumn("Food_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Food_codeColumn)
        m_Food_codeColumn.AllowDBNull = True
        m_Food_codeColumn.Caption = "Food_code"
        m_FoodNameColumn = New Global.System.Data.DataColumn("FoodName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_FoodNameColumn)
        m_FoodNameColumn.AllowDBNull = True
        m_FoodNameColumn.Caption = "FoodName"
        m_Input_dateColumn = New Global.System.Data.DataColumn("Input_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Input_dateColumn)
        m_Input_dateColumn.AllowDBNull = True
        m_Input_dateColumn.Caption = "Input_date"
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = True
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = True
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = True
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = True
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = True
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewPatient_food_allergy_viewRow() As Patient_food_allergy_viewRow
        Return CType(Me.NewRow, Patient_food_allergy_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Patient_food_allergy_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Patient_food_allergy_viewRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemovePatient_food_allergy_viewRow(ByVal row As Patient_food_allergy_viewRow)
        Me.Rows.Remove(row)
    End Sub

    Public Overloads Function AddPatient_food_allergy_viewRow() As Patient_food_allergy_viewRow
        Dim rowPatient_food_allergy_viewRow As Patient_food_allergy_viewRow = CType(Me.NewRow, Patient_food_allergy_viewRow)
        rowPatient_food_allergy_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPatient_food_allergy_viewRow)
        Return rowPatient_food_allergy_viewRow
    End Function

End Class

End Namespace
