' Defines a DataTable subclass that holds accounting unit records in 24 typed columns and hands
' out Accounting_unitRow objects instead of plain DataRows. The parameterless constructor builds
' the columns through InitClass, which also stores each column in a private field. The constructor
' that takes a table copies only table settings and creates no columns, while Clone calls InitVars
' to look the columns up again by name. New rows come from NewRowFromBuilder through NewRow, and
' lookups, adds, removals and enumeration all go straight to the underlying Rows collection.
Option Strict On
Option Explicit On

Imports FENDAZA.Common.Enums
Namespace Schema
''' <summary>
''' The debugger steps over code in this class instead of stopping inside its members.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Accounting_unitTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Instance field: it holds this table's column, set by InitClass or InitVars.
    ''' </summary>
    Private m_Accounting_unit_idColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' The remaining fields follow the same order in which InitClass adds the columns, and that
    ''' order fixes each column's ordinal position in the table.
    ''' </summary>
    Private m_Accounting_unit_nameColumn As Global.System.Data.DataColumn

    Private m_Representative_positionColumn As Global.System.Data.DataColumn

    Private m_Representative_nameColumn As Global.System.Data.DataColumn

    Private m_ZipcodeColumn As Global.System.Data.DataColumn

    Private m_Address1Column As Global.System.Data.DataColumn

    Private m_Address2Column As Global.System.Data.DataColumn

    Private m_PhoneColumn As Global.System.Data.DataColumn

    Private m_Bank_nameColumn As Global.System.Data.DataColumn

    Private m_Branch_nameColumn As Global.System.Data.DataColumn

    Private m_Account_kbnColumn As Global.System.Data.DataColumn

    Private m_Account_numberColumn As Global.System.Data.DataColumn

    Private m_Account_nameColumn As Global.System.Data.DataColumn

    Private m_SeqColumn As Global.System.Data.DataColumn

    Private m_Expire_dateColumn As Global.System.Data.DataColumn

    Private m_Short_nameColumn As Global.System.Data.DataColumn

    Private m_Medical_no_headerColumn As Global.System.Data.DataColumn

    Private m_Sales_targetColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Builds a complete table with all 24 columns; this is also the path CreateInstance takes when
    ''' Clone needs a fresh instance.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Accounting_unitTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The source table must belong to a DataSet, because table.DataSet is read here without a
    ''' check. Unlike New(), this path creates no columns, so every column field stays Nothing until
    ''' InitVars runs.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' A table inside a DataSet inherits CaseSensitive, Locale and Namespace from it. Copying a
        ' value only when it differs keeps that inheritance for settings the source never changed.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared through their string form, so two CultureInfo objects for the same
        ' culture count as equal and nothing is copied.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings are copied without any comparison, because a table does not take
        ' them from its DataSet.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Browsable(False) hides the property from designers and property grids. The count includes
    ''' rows in the Deleted state until AcceptChanges removes them.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Indexes into Rows by position and casts the result. An index outside 0 to Count minus 1
    ''' fails in Rows before the cast runs. Rows built by NewRowFromBuilder always pass the cast.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Accounting_unitRow
        Get
            Return CType(Me.Rows(index), Accounting_unitRow)
        End Get
    End Property


    ''' <summary>
    ''' Each of these Friend properties returns the stored column object. The value is Nothing on an
    ''' instance made by the table-copying constructor until InitVars fills it in.
    ''' </summary>
    Friend ReadOnly Property Accounting_unit_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Accounting_unit_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Representative_positionColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Representative_positionColumn
        End Get
    End Property

    Friend ReadOnly Property Representative_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Representative_nameColumn
        End Get
    End Property

    Friend ReadOnly Property ZipcodeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_ZipcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_PhoneColumn
        End Get
    End Property

    Friend ReadOnly Property Bank_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Bank_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Branch_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Branch_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Account_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Account_numberColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_numberColumn
        End Get
    End Property

    Friend ReadOnly Property Account_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Short_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Short_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_no_headerColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Medical_no_headerColumn
        End Get
    End Property

    Friend ReadOnly Property Sales_targetColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Sales_targetColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add rejects a row that already belongs to this table or to another one. The row should
    ''' come from NewAccounting_unitRow on this same table.
    ''' </summary>
    Public Sub AddAccounting_unitRow(ByVal row As Accounting_unitRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find looks the value up among the table's PrimaryKey columns and gives Nothing when no
    ''' row matches, and CType passes that Nothing through. If the table has no primary key, Find
    ''' throws MissingPrimaryKeyException. The one-element key array fits only a single-column key.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal accounting_unit_id As Integer) As Accounting_unitRow
        Return CType(Me.Rows.Find(New Object() {accounting_unit_id}), Accounting_unitRow)
    End Function

    ''' <summary>
    ''' Returns the Rows enumerator unchanged, so a loop receives rows in collection order,
    ''' including rows marked Deleted.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance. InitVars then repoints the column
    ''' fields, by name, at the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Accounting_unitTable = CType(MyBase.Clone, Accounting_unitTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' MyBase.Clone calls this to get an empty instance of the right subclass, so the clone is an
    ''' Accounting_unitTable and the cast in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Accounting_unitTable()
    End Function

    ''' <summary>
    ''' Each lookup is by column name. A name that is missing from Columns leaves its field set to
    ''' Nothing rather than raising an error, so renaming a column in InitClass without updating
    ''' this list quietly breaks the matching property.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Accounting_unit_idColumn = MyBase.Columns("Accounting_unit_id")
        Me.m_Accounting_unit_nameColumn = MyBase.Columns("Accounting_unit_name")
        Me.m_Representative_positionColumn = MyBase.Columns("Representative_position")
        Me.m_Representative_nameColumn = MyBase.Columns("Representative_name")
        Me.m_ZipcodeColumn = MyBase.Columns("Zipcode")
        Me.m_Address1Column = MyBase.Columns("Address1")
        Me.m_Address2Column = MyBase.Columns("Address2")
        Me.m_PhoneColumn = MyBase.Columns("Phone")
        Me.m_Bank_nameColumn = MyBase.Columns("Bank_name")
        Me.m_Branch_nameColumn = MyBase.Columns("Branch_name")
        Me.m_Account_kbnColumn = MyBase.Columns("Account_kbn")
        Me.m_Account_numberColumn = MyBase.Columns("Account_number")
        Me.m_Account_nameColumn = MyBase.Columns("Account_name")
        Me.m_SeqColumn = MyBase.Columns("Seq")
        Me.m_Expire_dateColumn = MyBase.Columns("Expire_date")
        Me.m_Short_nameColumn = MyBase.Columns("Short_name")
        Me.m_Medical_no_headerColumn = MyBase.Columns("Medical_no_header")
        Me.m_Sales_targetColumn = MyBase.Columns("Sales_target")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates, adds and configures the columns one after another. The order of the Add calls sets
    ''' the ordinals, so Accounting_unit_id is column 0. The positional ItemArray in the
    ''' parameterless AddAccounting_unitRow depends on that. Each Caption is simply the column name.
    ''' </summary>
    Friend Sub InitClass()
        ' MappingType.Element makes the column serialize as an XML child element. The Nothing
        ' argument means the column has no computed expression.
        Me.m_Accounting_unit_idColumn = New Global.System.Data.DataColumn("Accounting_unit_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Accounting_unit_idColumn)
        ' AllowDBNull is False on eight columns: the id, the name, Seq, both creation fields, both
        ' update fields and Data_state. Every other column accepts DBNull.
        Me.m_Accounting_unit_idColumn.AllowDBNull = False
        Me.m_Accounting_unit_idColumn.Caption = "Accounting_unit_id"
        Me.m_Accounting_unit_nameColumn = New Global.System.Data.DataColumn("Accounting_unit_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Accounting_unit_nameColumn)
        Me.m_Accounting_unit_nameColumn.AllowDBNull = False
        Me.m_Accounting_unit_nameColumn.Caption = "Accounting_unit_name"
        Me.m_Representative_positionColumn = New Global.System.Data.DataColumn("Representative_position", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Representative_positionColumn)
        Me.m_Representative_positionColumn.AllowDBNull = True
        Me.m_Representative_positionColumn.Caption = "Representative_position"
        Me.m_Representative_nameColumn = New Global.System.Data.DataColumn("Representative_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Representative_nameColumn)
        Me.m_Representative_nameColumn.AllowDBNull = True
        Me.m_Representative_nameColumn.Caption = "Representative_name"
        Me.m_ZipcodeColumn = New Global.System.Data.DataColumn("Zipcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_ZipcodeColumn)
        Me.m_ZipcodeColumn.AllowDBNull = True
        Me.m_ZipcodeColumn.Caption = "Zipcode"
        Me.m_Address1Column = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address1Column)
        Me.m_Address1Column.AllowDBNull = True
        Me.m_Address1Column.Caption = "Address1"
        Me.m_Address2Column = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address2Column)
        Me.m_Address2Column.AllowDBNull = True
        Me.m_Address2Column.Caption = "Address2"
        Me.m_PhoneColumn = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_PhoneColumn)
        Me.m_PhoneColumn.AllowDBNull = True
        Me.m_PhoneColumn.Caption = "Phone"
        Me.m_Bank_nameColumn = New Global.System.Data.DataColumn("Bank_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Bank_nameColumn)
        Me.m_Bank_nameColumn.AllowDBNull = True
        Me.m_Bank_nameColumn.Caption = "Bank_name"
        Me.m_Branch_nameColumn = New Global.System.Data.DataColumn("Branch_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Branch_nameColumn)
        Me.m_Branch_nameColumn.AllowDBNull = True
        Me.m_Branch_nameColumn.Caption = "Branch_name"
        ' The column is typed with the imported AccountKbn enum, so stored values are enum
        ' members, not raw integers.
        Me.m_Account_kbnColumn = New Global.System.Data.DataColumn("Account_kbn", GetType(AccountKbn), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_kbnColumn)
        Me.m_Account_kbnColumn.AllowDBNull = True
        Me.m_Account_kbnColumn.Caption = "Account_kbn"
        Me.m_Account_numberColumn = New Global.System.Data.DataColumn("Account_number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_numberColumn)
        Me.m_Account_numberColumn.AllowDBNull = True
        Me.m_Account_numberColumn.Caption = "Account_number"
        Me.m_Account_nameColumn = New Global.System.Data.DataColumn("Account_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_nameColumn)
        Me.m_Account_nameColumn.AllowDBNull = True
        Me.m_Account_nameColumn.Caption = "Account_name"
        Me.m_SeqColumn = New Global.System.Data.DataColumn("Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_SeqColumn)
        Me.m_SeqColumn.AllowDBNull = False
        Me.m_SeqColumn.Caption = "Seq"
        Me.m_Expire_dateColumn = New Global.System.Data.DataColumn("Expire_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Expire_dateColumn.AllowDBNull = True
        Me.m_Expire_dateColumn.Caption = "Expire_date"
        Me.m_Short_nameColumn = New Global.System.Data.DataColumn("Short_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Short_nameColumn)
        Me.m_Short_nameColumn.AllowDBNull = True
        Me.m_Short_nameColumn.Caption = "Short_name"
        Me.m_Medical_no_headerColumn = New Global.System.Data.DataColumn("Medical_no_header", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Medical_no_headerColumn)
        Me.m_Medical_no_headerColumn.AllowDBNull = True
        Me.m_Medical_no_headerColumn.Caption = "Medical_no_header"
        ' Sales_target uses Decimal, which avoids the rounding that floating-point types would
        ' bring to money-like amounts.
        Me.m_Sales_targetColumn = New Global.System.Data.DataColumn("Sales_target", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Sales_targetColumn)
        Me.m_Sales_targetColumn.AllowDBNull = True
        Me.m_Sales_targetColumn.Caption = "Sales_target"
        Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = True
        Me.m_Base_idColumn.Caption = "Base_id"
        Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        ' The column is typed with the imported DataState enum and cannot be DBNull.
        Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow sends control to NewRowFromBuilder, so the cast always succeeds. The new row stays
    ''' detached until it is passed to AddAccounting_unitRow.
    ''' </summary>
    Public Function NewAccounting_unitRow() As Accounting_unitRow
        Return CType(Me.NewRow, Accounting_unitRow)
    End Function

    ''' <summary>
    ''' This is the single place where rows for this table are built, which is why every row in Rows
    ''' is an Accounting_unitRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Accounting_unitRow(builder)
    End Function

    ''' <summary>
    ''' The base DataTable uses this type when it creates arrays of this table's rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Accounting_unitRow)
    End Function

    ''' <summary>
    ''' This override and the three after it only call the base method, which raises the matching
    ''' event, so handlers attached to the table run as usual.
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
    ''' Rows.Remove takes the row out completely instead of marking it Deleted, so no pending
    ''' deletion is left for a later change-tracking update to find.
    ''' </summary>
    Public Sub RemoveAccounting_unitRow(ByVal row As Accounting_unitRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' A one-element ItemArray assigns only the first column, Accounting_unit_id, setting it to 0.
    ''' The other columns keep whatever the new row already held. The row is added before it is
    ''' returned, so the caller edits a row that is already attached.
    ''' </summary>
    Public Function AddAccounting_unitRow() As Accounting_unitRow
        Dim rowAccounting_unitRow As Accounting_unitRow = CType(Me.NewRow, Accounting_unitRow)
        rowAccounting_unitRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccounting_unitRow)
        Return rowAccounting_unitRow
    End Function

End Class
End Namespace
