' Defines two DataTable subclasses, each of which builds a fixed column schema and hands out rows
' of a matching row class. A table made with New() runs InitClass, which creates each column, adds
' it to Columns and caches it in a field. Clone re-reads those fields by column name through
' InitVars. The base NewRow goes through NewRowFromBuilder, so every row these tables create is of
' the typed row class, which lets Item, NewXRow and the parameterless AddXRow cast straight to it.
' Both tables end with the same audit columns and a Data_state column of type DataState.
Option Explicit On
Option Strict On
Imports System.Xml.Serialization
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums
Imports System.Linq

Namespace Schema
''' <summary>
''' The debugger steps over the members of this class instead of into them, so stepping through
''' calling code skips the column plumbing below.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugs_genericTable
Inherits DataTable
Implements System.Collections.IEnumerable

      ''' <summary>
      ''' Cached column references used by the Friend accessors. InitClass or InitVars fills them,
      ''' while New(table) leaves them Nothing and Columns empty.
      ''' </summary>
      Private m_Drugs_generic_idColumn As DataColumn
      Private m_Yakkakizyun_codeColumn As DataColumn
      Private m_Ingredients_nameColumn As DataColumn
      Private m_NameColumn As DataColumn
      Private m_Generic_kbnColumn As DataColumn
      Private m_Henkou_dateColumn As DataColumn
      Private m_Keika_dateColumn As DataColumn
      Private m_RemarkColumn As DataColumn
      Private m_Start_dateColumn As DataColumn
      Private m_End_dateColumn As DataColumn
      Private m_Base_idColumn As DataColumn
      Private m_Create_dateColumn As DataColumn
      Private m_Create_user_idColumn As DataColumn
      Private m_Update_dateColumn As DataColumn
      Private m_Update_user_idColumn As DataColumn
    
    ''' <summary>
    ''' Holds the DataState-typed column that InitClass creates last, so it is the final entry in
    ''' Columns and in any ItemArray.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn


    ''' <summary>
    ''' Builds the full schema immediately, so the table is ready for NewDrugs_genericRow as soon as
    ''' it is constructed.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Drugs_genericTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from another table, not its columns or rows. The argument
    ''' must belong to a DataSet, because each setting is compared against that DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        ' Sets CaseSensitive only when the source table overrides its DataSet. Otherwise this
        ' table keeps following the DataSet it joins. Locale and Namespace below follow the same
        ' rule.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Locales are compared by culture name. For example, a table using ja-JP inside a DataSet
        ' using en-US copies ja-JP, while matching names copy nothing.
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Me.Locale = table.Locale
        End If

        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If

        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, whatever the
        ' DataSet holds.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

''' <summary>
''' Hidden from property grids. It counts every entry in Rows, including rows marked Deleted that
''' are not yet accepted.
''' </summary>
<System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Count() As Integer
    Get
        Return Rows.Count
    End Get
End Property

''' <summary>
''' Index is zero-based over Rows. An index of Count or more makes the collection throw. The cast
''' holds because NewRowFromBuilder creates every row.
''' </summary>
Public Default ReadOnly Property Item(ByVal index As Integer) As Drugs_genericRow
    Get
        Return CType(Rows(index), Drugs_genericRow)
    End Get
End Property

    ''' <summary>
    ''' Friend accessors expose the cached columns to the typed row class and to code in this
    ''' assembly. Each returns Nothing if the fields were never filled.
    ''' </summary>
    Friend ReadOnly Property Drugs_generic_idColumn() As DataColumn
        Get
            Return m_Drugs_generic_idColumn
        End Get
    End Property
    Friend ReadOnly Property Yakkakizyun_codeColumn() As DataColumn
        Get
            Return m_Yakkakizyun_codeColumn
        End Get
    End Property
    Friend ReadOnly Property Ingredients_nameColumn() As DataColumn
        Get
            Return m_Ingredients_nameColumn
        End Get
    End Property
    Friend ReadOnly Property NameColumn() As DataColumn
        Get
            Return m_NameColumn
        End Get
    End Property
    Friend ReadOnly Property Generic_kbnColumn() As DataColumn
        Get
            Return m_Generic_kbnColumn
        End Get
    End Property
    Friend ReadOnly Property Henkou_dateColumn() As DataColumn
        Get
            Return m_Henkou_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Keika_dateColumn() As DataColumn
        Get
            Return m_Keika_dateColumn
        End Get
    End Property
    Friend ReadOnly Property RemarkColumn() As DataColumn
        Get
            Return m_RemarkColumn
        End Get
    End Property
    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property
    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return m_End_dateColumn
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

''' <summary>
''' The row must come from this table's NewRow or NewDrugs_genericRow and must not already be
''' attached. Non-null columns are checked here, so a DBNull Create_date, for example, makes Add
''' throw.
''' </summary>
Public Sub AddDrugs_genericRow(ByVal row As Drugs_genericRow)
    Me.Rows.Add(row)
End Sub

''' <summary>
''' Rows.Find matches the array against the PrimaryKey columns in order, so this one-element lookup
''' suits a single Integer key. If no row matches, Find returns Nothing and the cast passes it
''' through.
''' </summary>
Public Function FindByPrimaryKey(ByVal drugs_generic_id As Integer) As Drugs_genericRow
    Return CType(Me.Rows.Find(New Object() {drugs_generic_id}), Drugs_genericRow)
End Function

''' <summary>
''' Lets For Each walk the rows in collection order. Rows marked Deleted are still yielded, and
''' reading their current values throws.
''' </summary>
Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    Return Me.Rows.GetEnumerator()
End Function

''' <summary>
''' The base Clone copies the schema but not the rows, into an instance made by CreateInstance.
''' InitVars then points the cached fields at the clone's own Columns entries by name.
''' </summary>
Public Overrides Function Clone() As DataTable
      Dim cln As Drugs_genericTable = CType(MyBase.Clone(), Drugs_genericTable)
    cln.InitVars()
    Return cln
End Function

    ''' <summary>
    ''' Called by the base class when it needs a blank table of this type, such as during Clone. It
    ''' therefore returns the typed class with the schema already built.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Drugs_genericTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the exact name InitClass gives it. A renamed column in InitClass
    ''' must be renamed here too, or its field becomes Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Drugs_generic_idColumn = MyBase.Columns("Drugs_generic_id")
        m_Yakkakizyun_codeColumn = MyBase.Columns("Yakkakizyun_code")
        m_Ingredients_nameColumn = MyBase.Columns("Ingredients_name")
        m_NameColumn = MyBase.Columns("Name")
        m_Generic_kbnColumn = MyBase.Columns("Generic_kbn")
        m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
        m_Keika_dateColumn = MyBase.Columns("Keika_date")
        m_RemarkColumn = MyBase.Columns("Remark")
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
    ''' Column order here sets ItemArray positions, with Drugs_generic_id at 0 and Data_state at 15.
    ''' MappingType.Element makes each column a child element when the table is written as XML. Each
    ''' caption equals the column name.
    ''' </summary>
    Friend Sub InitClass()
        ' Integer id that rejects DBNull, and the value FindByPrimaryKey searches for.
        m_Drugs_generic_idColumn = New DataColumn("Drugs_generic_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drugs_generic_idColumn)
        m_Drugs_generic_idColumn.AllowDBNull = False
        m_Drugs_generic_idColumn.Caption = "Drugs_generic_id"
        ' Yakkakizyun_code must be non-null, unlike the three text columns after it.
        m_Yakkakizyun_codeColumn = New DataColumn("Yakkakizyun_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yakkakizyun_codeColumn)
        m_Yakkakizyun_codeColumn.AllowDBNull = False
        m_Yakkakizyun_codeColumn.Caption = "Yakkakizyun_code"
        m_Ingredients_nameColumn = New DataColumn("Ingredients_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Ingredients_nameColumn)
        m_Ingredients_nameColumn.AllowDBNull = True
        m_Ingredients_nameColumn.Caption = "Ingredients_name"
        m_NameColumn = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_NameColumn)
        m_NameColumn.AllowDBNull = True
        m_NameColumn.Caption = "Name"
        m_Generic_kbnColumn = New DataColumn("Generic_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Generic_kbnColumn)
        m_Generic_kbnColumn.AllowDBNull = True
        m_Generic_kbnColumn.Caption = "Generic_kbn"
        ' Henkou_date and Keika_date are String columns, unlike Start_date and End_date. Sorting,
        ' Select filters and comparisons on them are therefore textual, not chronological.
        m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Henkou_dateColumn)
        m_Henkou_dateColumn.AllowDBNull = True
        m_Henkou_dateColumn.Caption = "Henkou_date"
        m_Keika_dateColumn = New DataColumn("Keika_date", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Keika_dateColumn)
        m_Keika_dateColumn.AllowDBNull = True
        m_Keika_dateColumn.Caption = "Keika_date"
        m_RemarkColumn = New DataColumn("Remark", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_RemarkColumn)
        m_RemarkColumn.AllowDBNull = True
        m_RemarkColumn.Caption = "Remark"
        ' Start_date and End_date are nullable Date columns.
        m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = True
        m_Start_dateColumn.Caption = "Start_date"
        m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        ' The four audit columns, Create_date, Create_user_id, Update_date and Update_user_id, all
        ' reject DBNull. A row must have each of them set before it is added.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' An enum-typed column that must be non-null. It stores DataState values.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

''' <summary>
''' The returned row is detached and has column defaults. It joins the table only when passed to
''' AddDrugs_genericRow.
''' </summary>
Public Function NewDrugs_genericRow() As Drugs_genericRow
    Return CType(Me.NewRow(), Drugs_genericRow)
End Function

    ''' <summary>
    ''' The base NewRow and row loading call this, and it is the single point where typed rows are
    ''' created.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Drugs_genericRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Drugs_genericRow)
    End Function

    ''' <summary>
    ''' These four overrides only forward to the base. Each change or delete event therefore still
    ''' reaches subscribers, and the overrides give one place to add table-level handling.
    ''' </summary>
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

''' <summary>
''' Remove detaches the row at once instead of marking it Deleted, so no pending deletion is left
''' for a later update to send.
''' </summary>
Public Sub RemoveDrugs_genericRow(ByVal row As Drugs_genericRow)
    Me.Rows.Remove(row)
End Sub

''' <summary>
''' Creates, fills and attaches a row in one call, then returns it for further edits.
''' </summary>
Public Function AddDrugs_genericRow() As Drugs_genericRow
      Dim rowDrugs_genericRow As Drugs_genericRow = CType(Me.NewRow(), Drugs_genericRow)
      ' A one-element ItemArray sets only position 0, Drugs_generic_id, to 0. Every later column
      ' keeps its default.
      rowDrugs_genericRow.ItemArray = New Object() {CType(0, Integer)}
    Me.Rows.Add(rowDrugs_genericRow)
    Return rowDrugs_genericRow
End Function

End Class

''' <summary>
''' Same typed-table pattern as Drugs_genericTable, for an eight-column schema whose first column is
''' Allergy_num.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_yakutblTable
Inherits DataTable
Implements System.Collections.IEnumerable

      ''' <summary>
      ''' Each of these fields is filled by InitClass or InitVars and is Nothing after New(table).
      ''' </summary>
      Private m_Allergy_numColumn As DataColumn
      Private m_Toroku_codeColumn As DataColumn
      Private m_Base_idColumn As DataColumn
      Private m_Create_dateColumn As DataColumn
      Private m_Create_user_idColumn As DataColumn
      Private m_Update_dateColumn As DataColumn
      Private m_Update_user_idColumn As DataColumn
    
    Private m_Data_stateColumn As DataColumn


    ''' <summary>
    ''' Named Drugallergy_yakutblTable, and the full schema is built right away.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Drugallergy_yakutblTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Settings-only copy. The source table must sit in a DataSet, because its settings are
    ''' compared with that DataSet's.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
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
        Return Rows.Count
    End Get
End Property

Public Default ReadOnly Property Item(ByVal index As Integer) As Drugallergy_yakutblRow
    Get
        Return CType(Rows(index), Drugallergy_yakutblRow)
    End Get
End Property

    Friend ReadOnly Property Allergy_numColumn() As DataColumn
        Get
            Return m_Allergy_numColumn
        End Get
    End Property
    Friend ReadOnly Property Toroku_codeColumn() As DataColumn
        Get
            Return m_Toroku_codeColumn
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

''' <summary>
''' The same attachment rules as above apply: the row must come from this table, and every non-null
''' column must hold a value when Add runs.
''' </summary>
Public Sub AddDrugallergy_yakutblRow(ByVal row As Drugallergy_yakutblRow)
    Me.Rows.Add(row)
End Sub

Public Function FindByPrimaryKey() As Drugallergy_yakutblRow
    Return CType(Me.Rows.Find(New Object() {}), Drugallergy_yakutblRow)
End Function

''' <summary>
''' Enumerates Rows directly, so rows marked Deleted appear as well.
''' </summary>
Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    Return Me.Rows.GetEnumerator()
End Function

''' <summary>
''' InitVars rebinds the clone's fields to the clone's own columns after the base copies the schema.
''' </summary>
Public Overrides Function Clone() As DataTable
      Dim cln As Drugallergy_yakutblTable = CType(MyBase.Clone(), Drugallergy_yakutblTable)
    cln.InitVars()
    Return cln
End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Drugallergy_yakutblTable()
    End Function

    ''' <summary>
    ''' The names must match InitClass exactly, or the matching field stays Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Allergy_numColumn = MyBase.Columns("Allergy_num")
        m_Toroku_codeColumn = MyBase.Columns("Toroku_code")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order sets ItemArray positions from Allergy_num at 0 to Data_state at 7. All columns map
    ''' to XML elements.
    ''' </summary>
    Friend Sub InitClass()
        ' Allergy_num is an Integer that rejects DBNull.
        m_Allergy_numColumn = New DataColumn("Allergy_num", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_numColumn)
        m_Allergy_numColumn.AllowDBNull = False
        m_Allergy_numColumn.Caption = "Allergy_num"
        ' Toroku_code and Base_id are the only nullable columns in this table.
        m_Toroku_codeColumn = New DataColumn("Toroku_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Toroku_codeColumn)
        m_Toroku_codeColumn.AllowDBNull = True
        m_Toroku_codeColumn.Caption = "Toroku_code"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        ' The audit columns and Data_state below reject DBNull, just as in Drugs_genericTable.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

''' <summary>
''' Returns a detached typed row that is not in Rows until it is added.
''' </summary>
Public Function NewDrugallergy_yakutblRow() As Drugallergy_yakutblRow
    Return CType(Me.NewRow(), Drugallergy_yakutblRow)
End Function

    ''' <summary>
    ''' Every row this table creates is a Drugallergy_yakutblRow, so the casts elsewhere in the
    ''' class rely on this method.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Drugallergy_yakutblRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Drugallergy_yakutblRow)
    End Function

    ''' <summary>
    ''' These overrides forward to the base so that row events still fire.
    ''' </summary>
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

''' <summary>
''' The row leaves the collection immediately and is not kept in a Deleted state.
''' </summary>
Public Sub RemoveDrugallergy_yakutblRow(ByVal row As Drugallergy_yakutblRow)
    Me.Rows.Remove(row)
End Sub

Public Function AddDrugallergy_yakutblRow() As Drugallergy_yakutblRow
      Dim rowDrugallergy_yakutblRow As Drugallergy_yakutblRow = CType(Me.NewRow(), Drugallergy_yakutblRow)
      ' Only position 0, Allergy_num, is set to 0 here. The other seven columns keep their
      ' defaults.
      rowDrugallergy_yakutblRow.ItemArray = New Object() {CType(0, Integer)}
    Me.Rows.Add(rowDrugallergy_yakutblRow)
    Return rowDrugallergy_yakutblRow
End Function

End Class


End Namespace
