Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Schema

  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class App_logTable
    Inherits DataTable
    Implements IEnumerable

    Private m_App_log_idColumn As DataColumn
    Private m_App_kbnColumn As DataColumn
    Private m_App_function_kbnColumn As DataColumn
    Private m_DetailesColumn As DataColumn
    Private m_User_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
      MyBase.New("App_logTable")
      Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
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

    Public Default ReadOnly Property Item(ByVal index As Integer) As App_logRow
      Get
        Return CType(Me.Rows(index), App_logRow)
      End Get
    End Property

    Friend ReadOnly Property App_log_idColumn() As DataColumn
      Get
        Return m_App_log_idColumn
      End Get
    End Property

    Friend ReadOnly Property App_kbnColumn() As DataColumn
      Get
        Return m_App_kbnColumn
      End Get
    End Property

    Friend ReadOnly Property App_function_kbnColumn() As DataColumn
      Get
        Return m_App_function_kbnColumn
      End Get
    End Property

    Friend ReadOnly Property DetailesColumn() As DataColumn
      Get
        Return m_DetailesColumn
      End Get
    End Property

    Friend ReadOnly Property User_nameColumn() As DataColumn
      Get
        Return m_User_nameColumn
      End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
      Get
        Return m_Base_idColumn
      End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
      Get
        Return m_Create_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
      Get
        Return m_Create_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
      Get
        Return m_Update_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
      Get
        Return m_Update_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
      Get
        Return m_Data_stateColumn
      End Get
    End Property

    Public Sub AddApp_logRow(ByVal row As App_logRow)
      Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal app_log_id As Integer) As App_logRow
      Return CType(Me.Rows.Find(New Object() {app_log_id}), App_logRow)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As App_logTable = CType(MyBase.Clone, App_logTable)
      cln.InitVars()
      Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
      Return New App_logTable()
    End Function

    Friend Sub InitVars()
      m_App_log_idColumn = MyBase.Columns("App_log_id")
      m_App_kbnColumn = MyBase.Columns("App_kbn")
      m_App_function_kbnColumn = MyBase.Columns("App_function_kbn")
      m_DetailesColumn = MyBase.Columns("Detailes")
      m_User_nameColumn = MyBase.Columns("User_name")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
      m_App_log_idColumn = New DataColumn("App_log_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_log_idColumn)
      m_App_log_idColumn.AllowDBNull = False
      m_App_log_idColumn.Caption = "App_log_id"
      m_App_kbnColumn = New DataColumn("App_kbn", GetType(Common.Enums.AppKbn), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_kbnColumn)
      m_App_kbnColumn.AllowDBNull = True
      m_App_kbnColumn.Caption = "App_kbn"
      m_App_function_kbnColumn = New DataColumn("App_function_kbn", GetType(Common.Enums.AppFunctionKbn), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_function_kbnColumn)
      m_App_function_kbnColumn.AllowDBNull = True
      m_App_function_kbnColumn.Caption = "App_function_kbn"
      m_DetailesColumn = New DataColumn("Detailes", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_DetailesColumn)
      m_DetailesColumn.AllowDBNull = True
      m_DetailesColumn.Caption = "Detailes"
      m_User_nameColumn = New DataColumn("User_name", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_User_nameColumn)
      m_User_nameColumn.AllowDBNull = True
      m_User_nameColumn.Caption = "User_name"
      m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"
      m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewApp_logRow() As App_logRow
      Return CType(Me.NewRow, App_logRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New App_logRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
      Return GetType(App_logRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveApp_logRow(ByVal row As App_logRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddApp_logRow() As App_logRow
      Dim rowApp_logRow As App_logRow = CType(Me.NewRow, App_logRow)
      rowApp_logRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowApp_logRow)
      Return rowApp_logRow
    End Function

  End Class

  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class App_settingsTable
    Inherits DataTable
    Implements IEnumerable

    Private m_App_settings_idColumn As DataColumn
    Private m_Setting_nameColumn As DataColumn
    Private m_Setting_valueColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
      MyBase.New("App_settingsTable")
      Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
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

    Public Default ReadOnly Property Item(ByVal index As Integer) As App_settingsRow
      Get
        Return CType(Me.Rows(index), App_settingsRow)
      End Get
    End Property

    Friend ReadOnly Property App_settings_idColumn() As DataColumn
      Get
        Return m_App_settings_idColumn
      End Get
    End Property

    Friend ReadOnly Property Setting_nameColumn() As DataColumn
      Get
        Return m_Setting_nameColumn
      End Get
    End Property

    Friend ReadOnly Property Setting_valueColumn() As DataColumn
      Get
        Return m_Setting_valueColumn
      End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
      Get
        Return m_Base_idColumn
      End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
      Get
        Return m_Create_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
      Get
        Return m_Create_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
      Get
        Return m_Update_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
      Get
        Return m_Update_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
      Get
        Return m_Data_stateColumn
      End Get
    End Property

    Public Sub AddApp_settingsRow(ByVal row As App_settingsRow)
      Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal app_settings_id As Integer) As App_settingsRow
      Return CType(Me.Rows.Find(New Object() {app_settings_id}), App_settingsRow)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As App_settingsTable = CType(MyBase.Clone, App_settingsTable)
      cln.InitVars()
      Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
      Return New App_settingsTable()
    End Function

    Friend Sub InitVars()
      m_App_settings_idColumn = MyBase.Columns("App_settings_id")
      m_Setting_nameColumn = MyBase.Columns("Setting_name")
      m_Setting_valueColumn = MyBase.Columns("Setting_value")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
      m_App_settings_idColumn = New DataColumn("App_settings_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_App_settings_idColumn)
      m_App_settings_idColumn.AllowDBNull = False
      m_App_settings_idColumn.Caption = "App_settings_id"
      m_Setting_nameColumn = New DataColumn("Setting_name", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Setting_nameColumn)
      m_Setting_nameColumn.AllowDBNull = True
      m_Setting_nameColumn.Caption = "Setting_name"
      m_Setting_valueColumn = New DataColumn("Setting_value", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Setting_valueColumn)
      m_Setting_valueColumn.AllowDBNull = True
      m_Setting_valueColumn.Caption = "Setting_value"
      m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"
      m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewApp_settingsRow() As App_settingsRow
      Return CType(Me.NewRow, App_settingsRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New App_settingsRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
      Return GetType(App_settingsRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveApp_settingsRow(ByVal row As App_settingsRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddApp_settingsRow() As App_settingsRow
      Dim rowApp_settingsRow As App_settingsRow = CType(Me.NewRow, App_settingsRow)
      rowApp_settingsRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowApp_settingsRow)
      Return rowApp_settingsRow
    End Function

  End Class


  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class ArerugiTable
    Inherits DataTable
    Implements IEnumerable

    Private m_CodeColumn As DataColumn
    Private m_NameColumn As DataColumn
    Private m_Shoku_FlgColumn As DataColumn
    Private m_FoodCodeColumn As DataColumn
    Private m_FoodNameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
      MyBase.New("ArerugiTable")
      Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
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

    Public Default ReadOnly Property Item(ByVal index As Integer) As ArerugiRow
      Get
        Return CType(Me.Rows(index), ArerugiRow)
      End Get
    End Property

    Friend ReadOnly Property CodeColumn() As DataColumn
      Get
        Return m_CodeColumn
      End Get
    End Property

    Friend ReadOnly Property NameColumn() As DataColumn
      Get
        Return m_NameColumn
      End Get
    End Property

    Friend ReadOnly Property Shoku_FlgColumn() As DataColumn
      Get
        Return m_Shoku_FlgColumn
      End Get
    End Property

    Friend ReadOnly Property FoodCodeColumn() As DataColumn
      Get
        Return m_FoodCodeColumn
      End Get
    End Property

    Friend ReadOnly Property FoodNameColumn() As DataColumn
      Get
        Return m_FoodNameColumn
      End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
      Get
        Return m_Base_idColumn
      End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
      Get
        Return m_Create_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
      Get
        Return m_Create_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
      Get
        Return m_Update_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
      Get
        Return m_Update_user_idColumn
      End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
      Get
        Return m_Data_stateColumn
      End Get
    End Property

    Public Sub AddArerugiRow(ByVal row As ArerugiRow)
      Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As ArerugiRow
      Return CType(Me.Rows.Find(New Object() {}), ArerugiRow)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As ArerugiTable = CType(MyBase.Clone, ArerugiTable)
      cln.InitVars()
      Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
      Return New ArerugiTable()
    End Function

    Friend Sub InitVars()
      m_CodeColumn = MyBase.Columns("Code")
      m_NameColumn = MyBase.Columns("Name")
      m_Shoku_FlgColumn = MyBase.Columns("Shoku_Flg")
      m_FoodCodeColumn = MyBase.Columns("FoodCode")
      m_FoodNameColumn = MyBase.Columns("FoodName")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
      m_CodeColumn = New DataColumn("Code", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_CodeColumn)
      m_CodeColumn.AllowDBNull = False
      m_CodeColumn.Caption = "Code"
      m_NameColumn = New DataColumn("Name", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_NameColumn)
      m_NameColumn.AllowDBNull = True
      m_NameColumn.Caption = "Name"
      m_Shoku_FlgColumn = New DataColumn("Shoku_Flg", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Shoku_FlgColumn)
      m_Shoku_FlgColumn.AllowDBNull = True
      m_Shoku_FlgColumn.Caption = "Shoku_Flg"
      m_FoodCodeColumn = New DataColumn("FoodCode", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_FoodCodeColumn)
      m_FoodCodeColumn.AllowDBNull = True
      m_FoodCodeColumn.Caption = "FoodCode"
      m_FoodNameColumn = New DataColumn("FoodName", GetType(System.String), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_FoodNameColumn)
      m_FoodNameColumn.AllowDBNull = True
      m_FoodNameColumn.Caption = "FoodName"
      m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"
      m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
      MyBase.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewArerugiRow() As ArerugiRow
      Return CType(Me.NewRow, ArerugiRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New ArerugiRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
      Return GetType(ArerugiRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveArerugiRow(ByVal row As ArerugiRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddArerugiRow() As ArerugiRow
      Dim rowArerugiRow As ArerugiRow = CType(Me.NewRow, ArerugiRow)
      rowArerugiRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowArerugiRow)
      Return rowArerugiRow
    End Function

  End Class


End Namespace
