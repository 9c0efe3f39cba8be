' Defines a typed ADO.NET DataTable for staff records, with 25 columns built in code and read back
' through Friend column properties and StaffRow-typed accessors. A new instance runs InitClass,
' which creates each DataColumn, adds it to Columns and keeps a reference in a private field.
' Clone instead copies the schema through CreateInstance and then re-binds those fields by column
' name in InitVars. The base NewRow is routed to NewRowFromBuilder, so rows this table creates are
' StaffRow objects. The add, remove, lookup and enumeration helpers all delegate to the base Rows
' collection.
Option Strict Off
Option Explicit On


Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members when stepping through
''' callers. IEnumerable is implemented by handing back the Rows enumerator, so For Each over the
''' table yields its rows in collection order.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class StaffTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance, so each table and clone reads its own
    ''' DataColumn objects, set by its own InitClass or InitVars.
    ''' </summary>
    Private m_Staff_idColumn As DataColumn

    Private m_Staff_nameColumn As DataColumn

    Private m_Short_nameColumn As DataColumn

    Private m_User_nameColumn As DataColumn

    Private m_PasswordColumn As DataColumn

    Private m_Position_idColumn As DataColumn

    Private m_Power_idColumn As DataColumn

    Private m_Reservation_layout_idColumn As DataColumn

    Private m_MadokunoColumn As DataColumn

    Private m_Mask_flagColumn As DataColumn

    Private m_Show_patient_form1Column As DataColumn

    Private m_Show_patient_form2Column As DataColumn

    Private m_Staff_name_kanaColumn As DataColumn

    Private m_SeqColumn As DataColumn

    Private m_Expire_dateColumn As DataColumn

    Private m_Img_comp_colsColumn As DataColumn

    Private m_Img_comp_rowsColumn As DataColumn

    Private m_Back_colorColumn As DataColumn

    Private m_Fore_colorColumn As DataColumn

    Private m_Base_idColumn As DataColumn

    Private m_Create_dateColumn As DataColumn

    Private m_Create_user_idColumn As DataColumn

    Private m_Update_dateColumn As DataColumn

    Private m_Update_user_idColumn As DataColumn

    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Gives every instance the fixed table name StaffTable. CreateInstance calls this constructor,
    ''' so a clone also begins life through InitClass before the base Clone copies the source schema
    ''' into it.
    ''' </summary>
    Friend Sub New()
        MyBase.New("StaffTable")
        ' InitClass runs for each new instance, so the column fields are pointed at this
        ' instance's columns.
        Call InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another DataTable and adds no columns. CaseSensitive,
    ''' Locale and Namespace are taken only where the source differs from its own DataSet. Settings
    ''' left alone keep inheriting from whatever DataSet this table joins. Prefix, MinimumCapacity
    ''' and DisplayExpression are copied every time. The source must belong to a DataSet, since each
    ''' comparison reads table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by culture name. For example, ja-JP on the table against en-US on
        ' the DataSet counts as a difference. Two separate CultureInfo objects with the same name
        ' do not.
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
    ''' Browsable(False) hides this from property grids. The value is the live Rows.Count, which
    ''' still includes rows marked Deleted until their changes are accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) returns the row at position i cast to StaffRow. An index
    ''' outside 0 to Count - 1 makes the Rows collection throw.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As StaffRow
        Get
            Return CType(Me.Rows(index), StaffRow)
        End Get
    End Property

    ''' <summary>
    ''' Each Friend column accessor returns the reference last stored by InitClass or InitVars. That
    ''' reference is Nothing only when InitVars ran on a table that lacks that column name.
    ''' </summary>
    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_nameColumn() As DataColumn
        Get
            Return m_Staff_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Short_nameColumn() As DataColumn
        Get
            Return m_Short_nameColumn
        End Get
    End Property

    Friend ReadOnly Property User_nameColumn() As DataColumn
        Get
            Return m_User_nameColumn
        End Get
    End Property

    Friend ReadOnly Property PasswordColumn() As DataColumn
        Get
            Return m_PasswordColumn
        End Get
    End Property

    Friend ReadOnly Property Position_idColumn() As DataColumn
        Get
            Return m_Position_idColumn
        End Get
    End Property

    Friend ReadOnly Property Power_idColumn() As DataColumn
        Get
            Return m_Power_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_layout_idColumn() As DataColumn
        Get
            Return m_Reservation_layout_idColumn
        End Get
    End Property

    Friend ReadOnly Property MadokunoColumn() As DataColumn
        Get
            Return m_MadokunoColumn
        End Get
    End Property

    Friend ReadOnly Property Mask_flagColumn() As DataColumn
        Get
            Return m_Mask_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Show_patient_form1Column() As DataColumn
        Get
            Return m_Show_patient_form1Column
        End Get
    End Property

    Friend ReadOnly Property Show_patient_form2Column() As DataColumn
        Get
            Return m_Show_patient_form2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name_kanaColumn() As DataColumn
        Get
            Return m_Staff_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Img_comp_colsColumn() As DataColumn
        Get
            Return m_Img_comp_colsColumn
        End Get
    End Property

    Friend ReadOnly Property Img_comp_rowsColumn() As DataColumn
        Get
            Return m_Img_comp_rowsColumn
        End Get
    End Property

    Friend ReadOnly Property Back_colorColumn() As DataColumn
        Get
            Return m_Back_colorColumn
        End Get
    End Property

    Friend ReadOnly Property Fore_colorColumn() As DataColumn
        Get
            Return m_Fore_colorColumn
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
    ''' Adds a row built by NewStaffRow. The base collection rejects a row that already belongs to a
    ''' table, and it checks column rules such as AllowDBNull at this point.
    ''' </summary>
    Public Overloads Sub AddStaffRow(ByVal row As StaffRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Find is given a one-value key array, so the table's PrimaryKey must be a single column,
    ''' matched here against staff_id. Find returns Nothing when no row has that key.
    ''' </summary>
    Public Overloads Function FindByPrimaryKey(ByVal staff_id As Integer) As StaffRow
        Return CType(Me.Rows.Find(New Object() {staff_id}), StaffRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone builds the copy through CreateInstance and gives it its own columns.
        ' InitVars then repoints the fields, by name, at the clone's columns.
        Dim cln As StaffTable = CType(MyBase.Clone, StaffTable)
        ' Must run after MyBase.Clone has finished copying columns, because InitVars looks each
        ' column up by name in the clone's own collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same type, as Clone does.
    ''' The copy is therefore a StaffTable, and the cast in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New StaffTable
    End Function

    ''' <summary>
    ''' Re-binds every column field by name against the current Columns collection. A missing name
    ''' leaves its field Nothing, so these names must stay identical to the ones InitClass creates.
    ''' </summary>
    Friend Sub InitVars()
        m_Staff_idColumn = Me.Columns("Staff_id")
        m_Staff_nameColumn = Me.Columns("Staff_name")
        m_Short_nameColumn = Me.Columns("Short_name")
        m_User_nameColumn = Me.Columns("User_name")
        m_PasswordColumn = Me.Columns("Password")
        m_Position_idColumn = Me.Columns("Position_id")
        m_Power_idColumn = Me.Columns("Power_id")
        m_Reservation_layout_idColumn = Me.Columns("Reservation_layout_id")
        m_MadokunoColumn = Me.Columns("Madokuno")
        m_Mask_flagColumn = Me.Columns("Mask_flag")
        m_Show_patient_form1Column = Me.Columns("Show_patient_form1")
        m_Show_patient_form2Column = Me.Columns("Show_patient_form2")
        m_Staff_name_kanaColumn = Me.Columns("Staff_name_kana")
        m_SeqColumn = Me.Columns("Seq")
        m_Expire_dateColumn = Me.Columns("Expire_date")
        m_Img_comp_colsColumn = Me.Columns("Img_comp_cols")
        m_Img_comp_rowsColumn = Me.Columns("Img_comp_rows")
        m_Back_colorColumn = Me.Columns("Back_color")
        m_Fore_colorColumn = Me.Columns("Fore_color")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema in a fixed pattern: each column gets a name, a .NET type, no expression
    ''' and Element mapping. It is then added and given its nullability and a caption equal to its
    ''' name. Staff_id, Seq, Create_date, Create_user_id, Update_date, Update_user_id and Data_state
    ''' reject DBNull, and all other columns accept it. The order of the Add calls fixes each
    ''' column's ordinal, which ItemArray relies on.
    ''' </summary>
    Friend Sub InitClass()
        ' MappingType.Element makes the column serialize as a child XML element rather than an
        ' attribute when the table is written as XML.
        m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_idColumn)
        m_Staff_idColumn.AllowDBNull = False
        m_Staff_idColumn.Caption = "Staff_id"
        m_Staff_nameColumn = New DataColumn("Staff_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_nameColumn)
        m_Staff_nameColumn.AllowDBNull = True
        m_Staff_nameColumn.Caption = "Staff_name"
        m_Short_nameColumn = New DataColumn("Short_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Short_nameColumn)
        m_Short_nameColumn.AllowDBNull = True
        m_Short_nameColumn.Caption = "Short_name"
        m_User_nameColumn = New DataColumn("User_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_User_nameColumn)
        m_User_nameColumn.AllowDBNull = True
        m_User_nameColumn.Caption = "User_name"
        m_PasswordColumn = New DataColumn("Password", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_PasswordColumn)
        m_PasswordColumn.AllowDBNull = True
        m_PasswordColumn.Caption = "Password"
        m_Position_idColumn = New DataColumn("Position_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Position_idColumn)
        m_Position_idColumn.AllowDBNull = True
        m_Position_idColumn.Caption = "Position_id"
        m_Power_idColumn = New DataColumn("Power_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Power_idColumn)
        m_Power_idColumn.AllowDBNull = True
        m_Power_idColumn.Caption = "Power_id"
        m_Reservation_layout_idColumn = New DataColumn("Reservation_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Reservation_layout_idColumn)
        m_Reservation_layout_idColumn.AllowDBNull = True
        m_Reservation_layout_idColumn.Caption = "Reservation_layout_id"
        m_MadokunoColumn = New DataColumn("Madokuno", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_MadokunoColumn)
        m_MadokunoColumn.AllowDBNull = True
        m_MadokunoColumn.Caption = "Madokuno"
        m_Mask_flagColumn = New DataColumn("Mask_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mask_flagColumn)
        m_Mask_flagColumn.AllowDBNull = True
        m_Mask_flagColumn.Caption = "Mask_flag"
        ' The two Show_patient_form columns and Data_state are typed with enums rather than
        ' Integer, so values stored in them are handled as those enum types.
        m_Show_patient_form1Column = New DataColumn("Show_patient_form1", GetType(FENDAZA.Common.Enums.PatientChildForm1), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Show_patient_form1Column)
        m_Show_patient_form1Column.AllowDBNull = True
        m_Show_patient_form1Column.Caption = "Show_patient_form1"
        m_Show_patient_form2Column = New DataColumn("Show_patient_form2", GetType(FENDAZA.Common.Enums.PatientChildForm2), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Show_patient_form2Column)
        m_Show_patient_form2Column.AllowDBNull = True
        m_Show_patient_form2Column.Caption = "Show_patient_form2"
        m_Staff_name_kanaColumn = New DataColumn("Staff_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_name_kanaColumn)
        m_Staff_name_kanaColumn.AllowDBNull = True
        m_Staff_name_kanaColumn.Caption = "Staff_name_kana"
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Expire_dateColumn)
        m_Expire_dateColumn.AllowDBNull = True
        m_Expire_dateColumn.Caption = "Expire_date"
        m_Img_comp_colsColumn = New DataColumn("Img_comp_cols", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Img_comp_colsColumn)
        m_Img_comp_colsColumn.AllowDBNull = True
        m_Img_comp_colsColumn.Caption = "Img_comp_cols"
        m_Img_comp_rowsColumn = New DataColumn("Img_comp_rows", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Img_comp_rowsColumn)
        m_Img_comp_rowsColumn.AllowDBNull = True
        m_Img_comp_rowsColumn.Caption = "Img_comp_rows"
        m_Back_colorColumn = New DataColumn("Back_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Back_colorColumn)
        m_Back_colorColumn.AllowDBNull = True
        m_Back_colorColumn.Caption = "Back_color"
        m_Fore_colorColumn = New DataColumn("Fore_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Fore_colorColumn)
        m_Fore_colorColumn.AllowDBNull = True
        m_Fore_colorColumn.Caption = "Fore_color"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row carrying the table's schema and column defaults. The row joins the
    ''' table only when passed to AddStaffRow.
    ''' </summary>
    Public Function NewStaffRow() As StaffRow
        Return CType(Me.NewRow, StaffRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, so rows this table creates are StaffRow objects. That is what
    ''' lets the casts in NewStaffRow and Item succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New StaffRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds row arrays, so such arrays come
    ''' back typed as StaffRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(StaffRow)
    End Function

    ''' <summary>
    ''' This and the three handlers below only call the base. RowChanged, RowChanging, RowDeleted
    ''' and RowDeleting therefore fire exactly as on a plain DataTable.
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
    ''' Rows.Remove takes the row out of the collection at once rather than leaving it marked
    ''' Deleted, so no pending delete remains for a data adapter to send.
    ''' </summary>
    Public Sub RemoveStaffRow(ByVal row As StaffRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates a row, sets its first value and adds it. A one-element ItemArray assigns only
    ''' ordinal 0, which is Staff_id by InitClass's order, so Staff_id becomes 0. The remaining
    ''' columns keep their defaults, and Rows.Add then applies the table's column rules to them.
    ''' </summary>
    Public Overloads Function AddStaffRow() As StaffRow
        Dim rowStaffRow As StaffRow = CType(Me.NewRow, StaffRow)
        rowStaffRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowStaffRow)
        Return rowStaffRow
    End Function

End Class

End Namespace
