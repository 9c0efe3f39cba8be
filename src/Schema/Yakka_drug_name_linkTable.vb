' Builds a typed DataTable of ten columns whose rows are Yakka_drug_name_linkRow objects. Each row
' links a yakkakizyun code to a drug name code over a Start_date to End_date span, alongside the
' shared Base_id, audit and Data_state columns. InitClass creates the schema when the
' parameterless constructor runs, and InitVars rebinds the column fields by name after Clone.
' NewRowFromBuilder and GetRowType make NewRow and Rows produce the typed row. Item,
' NewYakka_drug_name_linkRow and FindByPrimaryKey cast on that basis.
Option Strict Off
Option Explicit On

Namespace Schema

  ''' <summary>
  ''' The debugger steps over this class's members.
  ''' </summary>
  <Global.System.Diagnostics.DebuggerStepThrough()> _
  Public Class Yakka_drug_name_linkTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable


    ''' <summary>
    ''' The column fields are set by InitClass, or by InitVars through name lookups. A column
    ''' missing from Columns leaves its field as Nothing.
    ''' </summary>
    Private m_Yakkakizyun_codeColumn As Global.System.Data.DataColumn

    Private m_Drug_name_codeColumn As Global.System.Data.DataColumn

    Private m_Start_dateColumn As Global.System.Data.DataColumn

    Private m_End_dateColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Friend Sub New()
      ' Names the table and builds all ten columns, so the table is ready for NewRow and for
      ' FindByPrimaryKey once a primary key exists.
      MyBase.New("Yakka_drug_name_linkTable")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings only, and needs table.DataSet to be non-Nothing. No columns are
    ''' added, so the fields stay Nothing until InitVars runs.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
      MyBase.New(table.TableName)
      ' CaseSensitive also governs how Find compares the string key Yakkakizyun_code, so copying
      ' an overridden value keeps lookups matching the source table.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by culture name, so equal names mean nothing is copied.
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

    ''' <summary>
    ''' Returns the live Rows.Count, which includes rows marked Deleted until they are accepted. It
    ''' is hidden from designers.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Casts Rows(index) to the typed row. The index must lie between 0 and Count - 1.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Yakka_drug_name_linkRow
      Get
        Return CType(Me.Rows(index), Yakka_drug_name_linkRow)
      End Get
    End Property

    ''' <summary>
    ''' The Friend accessors return the stored column objects to code in the same assembly.
    ''' </summary>
    Friend ReadOnly Property Yakkakizyun_codeColumn() As Global.System.Data.DataColumn
      Get
        Return m_Yakkakizyun_codeColumn
      End Get
    End Property

    Friend ReadOnly Property Drug_name_codeColumn() As Global.System.Data.DataColumn
      Get
        Return m_Drug_name_codeColumn
      End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
      Get
        Return m_Start_dateColumn
      End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As Global.System.Data.DataColumn
      Get
        Return m_End_dateColumn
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

    ''' <summary>
    ''' Attaches a detached typed row. Adding it checks the AllowDBNull settings, and checks key
    ''' uniqueness once a primary key is set.
    ''' </summary>
    Public Sub AddYakka_drug_name_linkRow(ByVal row As Yakka_drug_name_linkRow)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The values are passed in the order code, then start date, so the table's PrimaryKey must be
    ''' Yakkakizyun_code followed by Start_date. InitClass sets none, so it has to be set before
    ''' this runs. A code and date pair with no matching row returns Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal yakkakizyun_code As String, ByVal start_date As Date) As Yakka_drug_name_linkRow
      Return CType(Me.Rows.Find(New Object() {yakkakizyun_code, start_date}), Yakka_drug_name_linkRow)
    End Function

    ''' <summary>
    ''' For Each over the table runs on the Rows enumerator, yielding DataRow items to be cast to
    ''' Yakka_drug_name_linkRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' After the base Clone copies the schema into a CreateInstance result, InitVars rebinds the
    ''' clone's fields to its own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
      Dim cln As Yakka_drug_name_linkTable = CType(MyBase.Clone, Yakka_drug_name_linkTable)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' Supplies the blank typed instance that the base class needs for Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
      Return New Yakka_drug_name_linkTable
    End Function

    ''' <summary>
    ''' Re-reads every column by name. A name not found gives Nothing, which only shows when the
    ''' matching accessor is used.
    ''' </summary>
    Friend Sub InitVars()
      m_Yakkakizyun_codeColumn = MyBase.Columns("Yakkakizyun_code")
      m_Drug_name_codeColumn = MyBase.Columns("Drug_name_code")
      m_Start_dateColumn = MyBase.Columns("Start_date")
      m_End_dateColumn = MyBase.Columns("End_date")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adding order fixes ordinals, from Yakkakizyun_code at 0 to Data_state at 9. End_date and
    ''' Base_id accept DBNull, while Start_date, both codes, the audit stamps and Data_state do not.
    ''' A row may therefore lack an end date but never a start date.
    ''' </summary>
    Friend Sub InitClass()
      Me.m_Yakkakizyun_codeColumn = New Global.System.Data.DataColumn("Yakkakizyun_code", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Yakkakizyun_codeColumn)
      Me.m_Yakkakizyun_codeColumn.AllowDBNull = False
      Me.m_Yakkakizyun_codeColumn.Caption = "Yakkakizyun_code"
      Me.m_Drug_name_codeColumn = New Global.System.Data.DataColumn("Drug_name_code", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Drug_name_codeColumn)
      Me.m_Drug_name_codeColumn.AllowDBNull = False
      Me.m_Drug_name_codeColumn.Caption = "Drug_name_code"
      Me.m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Start_dateColumn)
      Me.m_Start_dateColumn.AllowDBNull = False
      Me.m_Start_dateColumn.Caption = "Start_date"
      Me.m_End_dateColumn = New Global.System.Data.DataColumn("End_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_End_dateColumn)
      Me.m_End_dateColumn.AllowDBNull = True
      Me.m_End_dateColumn.Caption = "End_date"
      Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Base_idColumn)
      Me.m_Base_idColumn.AllowDBNull = True
      Me.m_Base_idColumn.Caption = "Base_id"
      Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Create_dateColumn)
      Me.m_Create_dateColumn.AllowDBNull = False
      Me.m_Create_dateColumn.Caption = "Create_date"
      Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Create_user_idColumn)
      Me.m_Create_user_idColumn.AllowDBNull = False
      Me.m_Create_user_idColumn.Caption = "Create_user_id"
      Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Update_dateColumn)
      Me.m_Update_dateColumn.AllowDBNull = False
      Me.m_Update_dateColumn.Caption = "Update_date"
      Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Update_user_idColumn)
      Me.m_Update_user_idColumn.AllowDBNull = False
      Me.m_Update_user_idColumn.Caption = "Update_user_id"
      ' Data_state holds DataState enum values, so a value read from it can be cast directly to
      ' that enum.
      Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Data_stateColumn)
      Me.m_Data_stateColumn.AllowDBNull = False
      Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The cast holds because NewRow builds rows through NewRowFromBuilder. The row stays detached
    ''' until it is added.
    ''' </summary>
    Public Function NewYakka_drug_name_linkRow() As Yakka_drug_name_linkRow
      Return CType(Me.NewRow, Yakka_drug_name_linkRow)
    End Function

    ''' <summary>
    ''' Every row of this table is created here, whether by NewRow or by loading, which keeps all
    ''' rows typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
      Return New Yakka_drug_name_linkRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base table which row class it holds, matching NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
      Return GetType(Yakka_drug_name_linkRow)
    End Function

    ''' <summary>
    ''' All four row-event overrides call straight through, so the RowChanged, RowChanging,
    ''' RowDeleted and RowDeleting events are raised as in a plain DataTable.
    ''' </summary>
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

    ''' <summary>
    ''' The row is dropped from Rows outright rather than marked Deleted, so an adapter update sees
    ''' no deletion for it.
    ''' </summary>
    Public Sub RemoveYakka_drug_name_linkRow(ByVal row As Yakka_drug_name_linkRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddYakka_drug_name_linkRow() As Yakka_drug_name_linkRow
      Dim row As Yakka_drug_name_linkRow = CType(Me.NewRow, Yakka_drug_name_linkRow)
      ' Values go in by position, so the single 0 lands in Yakkakizyun_code, the first column. The
      ' other nine columns keep their NewRow values.
      Dim columnValuesArray() As Object = New Object() {0}
      row.ItemArray = columnValuesArray
      Me.Rows.Add(row)
      Return row
    End Function

  End Class
End Namespace
