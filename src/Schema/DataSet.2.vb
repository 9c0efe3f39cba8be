' Defines two strongly typed ADO.NET tables: one holds form values that must be fully filled in,
' and one holds check-view rows that are mostly nullable but carry required audit fields. Both
' classes work the same way. The parameterless constructor runs InitClass, which builds the
' columns and stores each one in a private field. Clone goes through CreateInstance and then
' InitVars, which rebinds those fields by column name. NewRow is routed through NewRowFromBuilder
' so every row is the matching typed row class, which the indexer, FindByPrimaryKey and the add
' and remove methods then cast to or accept. The column fields and the Columns collection must
' stay in step, because the Friend column properties hand out the fields directly.
Imports System
Imports System.Data
Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' Typed table for form values. Each row ties a Value string to option, column, layout,
    ''' patient, record and base ids, plus audit fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Cg_valueTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        ' TABLE SCHEMA

        Private m_Value_idColumn As DataColumn          ' Value_id

        ''' <summary>
        ''' Each column field is set twice over the table's life: InitClass sets it when it creates
        ''' the column, and InitVars sets it again by name lookup. On a table built with the copying
        ''' constructor it stays Nothing until InitVars runs.
        ''' </summary>
        Private m_ValueColumn As DataColumn          ' Value

        Private m_Option_idColumn As DataColumn          ' Option_id

        Private m_Column_idColumn As DataColumn          ' Column_id

        Private m_Layout_idColumn As DataColumn          ' Layout_id

        Private m_Patient_idColumn As DataColumn          ' Patient_id

        Private m_Row_noColumn As DataColumn          ' Row_no

        Private m_Medicalrecord_idColumn As DataColumn          ' Medicalrecord_id

        Private m_Base_idColumn As DataColumn          ' Base_id

        ''' <summary>
        ''' Create_date and Update_date are the only Date columns in this table. Value is String,
        ''' Data_state is the DataState enum, and every other column is Integer.
        ''' </summary>
        Private m_Create_dateColumn As DataColumn          ' Create_date

        Private m_Create_user_idColumn As DataColumn          ' Create_user_id

        Private m_Update_dateColumn As DataColumn          ' Update_date

        Private m_Update_user_idColumn As DataColumn          ' Update_user_id

        ''' <summary>
        ''' Holds the column typed as the imported DataState enum rather than a plain number.
        ''' </summary>
        Private m_Data_stateColumn As DataColumn          ' Data_state


#Region "Construstors"

        ' CONSTRUCTORS

        Friend Sub New()
            ' The table name is fixed here. InitClass must run before any column property is read,
            ' because it also sets the column fields.
            MyBase.New("Cg_valueTable")
            Me.InitClass()
        End Sub 'New		
        ''' <summary>
        ''' Copying constructor: it takes the name and selected settings of another table but adds
        ''' no columns. The column fields therefore stay Nothing until InitVars runs against a
        ''' Columns collection that holds the expected names.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' The source table must belong to a DataSet, because each check reads that DataSet's
            ' setting. A setting is copied only where the table differs from its DataSet;
            ' otherwise this table keeps its own default.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, which gives the culture name, so two culture
            ' objects for the same culture count as equal and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied as they are, with no
            ' comparison against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub 'New		

#End Region

#Region "Table Properties"

        ' PROPERTIES


        <System.ComponentModel.Browsable(False)> _
             ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count; the Browsable attribute only hides it from designer
                ' property grids.
                Return MyBase.Rows.Count
            End Get
        End Property 'Count

        ''' <summary>
        ''' Indexes rows by their position in Rows, so the index is zero-based and an out-of-range
        ''' index throws from the row collection.
        ''' </summary>
        Default ReadOnly Property Item(ByVal index As Integer) As Cg_valueRow
            Get
                ' The cast holds because NewRowFromBuilder makes every row of this table a
                ' Cg_valueRow.
                Return CType(MyBase.Rows(index), Cg_valueRow)
            End Get
        End Property

#End Region

#Region "Column Properties"

        ' COLUMN PROPERTIES

        Friend ReadOnly Property Value_idColumn() As DataColumn          ' Value_id
            Get
                ' The column properties are Friend, so only code in the same assembly can read
                ' them. Each returns whatever InitClass or InitVars last stored, or Nothing if
                ' neither has run on this instance.
                Return m_Value_idColumn
            End Get
        End Property

        Friend ReadOnly Property ValueColumn() As DataColumn          ' Value
            Get
                ' Value is the only String column in this table.
                Return m_ValueColumn
            End Get
        End Property

        Friend ReadOnly Property Option_idColumn() As DataColumn          ' Option_id
            Get
                Return m_Option_idColumn
            End Get
        End Property

        Friend ReadOnly Property Column_idColumn() As DataColumn          ' Column_id
            Get
                Return m_Column_idColumn
            End Get
        End Property

        Friend ReadOnly Property Layout_idColumn() As DataColumn          ' Layout_id
            Get
                Return m_Layout_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn          ' Patient_id
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Row_noColumn() As DataColumn          ' Row_no
            Get
                Return m_Row_noColumn
            End Get
        End Property

        Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn          ' Medicalrecord_id
            Get
                Return m_Medicalrecord_idColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn          ' Base_id
            Get
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn          ' Create_date
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn          ' Create_user_id
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn          ' Update_date
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn          ' Update_user_id
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn          ' Data_state
            Get
                ' Returns the column whose values are of the DataState enum type.
                Return m_Data_stateColumn
            End Get
        End Property

#End Region

#Region "Add & Find & GetEnumerator"

        ' ADD & FIND & GETENUMERATOR

        Public Overloads Sub AddCg_valueRow(ByVal row As Cg_valueRow)
            ' Adds a row that was created by this table, such as one from NewCg_valueRow. Every
            ' column disallows DBNull, so Rows.Add rejects the row if any value is still null.
            MyBase.Rows.Add(row)
        End Sub 'AddCg_valueRow					

        ''' <summary>
        ''' Looks a row up by its Value_id through Rows.Find, which matches against the table's
        ''' PrimaryKey columns. When no row matches, Find returns Nothing and the cast passes
        ''' Nothing through to the caller.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey(ByVal value_id As Integer) As Cg_valueRow
            Return CType(MyBase.Rows.Find(New Object() {value_id}), Cg_valueRow)
        End Function 'FindByPrimaryKey		

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' For Each over the table yields the underlying DataRow objects typed as Object, each
            ' castable to Cg_valueRow. Changing Rows during the loop invalidates the enumerator.
            Return MyBase.Rows.GetEnumerator()
        End Function 'GetEnumerator

#End Region

#Region "CreateInstance() & Clone()"

        ' CREATEINSTANCE & CLONE

        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone builds the copy through CreateInstance, so the clone's column fields may
            ' still point at the columns its InitClass built. InitVars looks each column up by name
            ' and rebinds them to the clone's columns before the clone is returned.
            Dim cln As Cg_valueTable = CType(MyBase.Clone(), Cg_valueTable)
            cln.InitVars()
            Return cln
        End Function 'Clone

        ''' <summary>
        ''' Must return exactly this type, because Clone casts the base result to Cg_valueTable and
        ''' the cast fails for any other table type.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' Called by the base Clone. New runs InitClass, which also sets the new table's column
            ' fields.
            Return New Cg_valueTable
        End Function

#End Region

#Region "InitVars() & InitClass()"

        ' INIT VARS : INITVARS & INITCLASS

        Friend Sub InitVars()
            ' Rebinds every column field to the column of the same name already in Columns. A name
            ' that is not found gives Nothing for that field, so renaming a column in InitClass
            ' needs the same change here.
            m_Value_idColumn = MyBase.Columns("Value_id")          ' Value_id
            m_ValueColumn = MyBase.Columns("Value")          ' Value
            m_Option_idColumn = MyBase.Columns("Option_id")          ' Option_id
            m_Column_idColumn = MyBase.Columns("Column_id")          ' Column_id
            m_Layout_idColumn = MyBase.Columns("Layout_id")          ' Layout_id
            m_Patient_idColumn = MyBase.Columns("Patient_id")          ' Patient_id
            m_Row_noColumn = MyBase.Columns("Row_no")          ' Row_no
            m_Medicalrecord_idColumn = MyBase.Columns("Medicalrecord_id")          ' Medicalrecord_id
            m_Base_idColumn = MyBase.Columns("Base_id")          ' Base_id
            m_Create_dateColumn = MyBase.Columns("Create_date")          ' Create_date
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")          ' Create_user_id
            m_Update_dateColumn = MyBase.Columns("Update_date")          ' Update_date
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")          ' Update_user_id
            m_Data_stateColumn = MyBase.Columns("Data_state")          ' Data_state
        End Sub 'InitVars		

        ''' <summary>
        ''' Builds the fourteen columns in a fixed order. The order of the Columns.Add calls sets
        ''' the ItemArray positions: Value_id is index 0, Value index 1, Base_id index 8 and
        ''' Data_state index 13.
        ''' </summary>
        Friend Sub InitClass()
            ' Each column gets no expression (Nothing) and is mapped as an XML element, so XML
            ' serialization writes it as a child element rather than an attribute.
            m_Value_idColumn = New DataColumn("Value_id", GetType(Integer), Nothing, MappingType.Element)          ' Value_id
            MyBase.Columns.Add(m_Value_idColumn)          ' Value_id
            ' All fourteen columns in this table disallow DBNull, so a row can be added only after
            ' every value, including the audit fields, has been set.
            m_Value_idColumn.AllowDBNull = False          ' Value_id
            ' Caption repeats the column name, so a bound grid shows the raw name as its header.
            m_Value_idColumn.Caption = "Value_id"          ' Value_id

            ' Value is the only column held as text; the ids around it are all Integer.
            m_ValueColumn = New DataColumn("Value", GetType(String), Nothing, MappingType.Element)          ' Value
            MyBase.Columns.Add(m_ValueColumn)          ' Value
            m_ValueColumn.AllowDBNull = False          ' Value
            m_ValueColumn.Caption = "Value"          ' Value

            m_Option_idColumn = New DataColumn("Option_id", GetType(Integer), Nothing, MappingType.Element)          ' Option_id
            MyBase.Columns.Add(m_Option_idColumn)          ' Option_id
            m_Option_idColumn.AllowDBNull = False          ' Option_id
            m_Option_idColumn.Caption = "Option_id"          ' Option_id

            m_Column_idColumn = New DataColumn("Column_id", GetType(Integer), Nothing, MappingType.Element)          ' Column_id
            MyBase.Columns.Add(m_Column_idColumn)          ' Column_id
            m_Column_idColumn.AllowDBNull = False          ' Column_id
            m_Column_idColumn.Caption = "Column_id"          ' Column_id

            m_Layout_idColumn = New DataColumn("Layout_id", GetType(Integer), Nothing, MappingType.Element)          ' Layout_id
            MyBase.Columns.Add(m_Layout_idColumn)          ' Layout_id
            m_Layout_idColumn.AllowDBNull = False          ' Layout_id
            m_Layout_idColumn.Caption = "Layout_id"          ' Layout_id

            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)          ' Patient_id
            MyBase.Columns.Add(m_Patient_idColumn)          ' Patient_id
            m_Patient_idColumn.AllowDBNull = False          ' Patient_id
            m_Patient_idColumn.Caption = "Patient_id"          ' Patient_id

            m_Row_noColumn = New DataColumn("Row_no", GetType(Integer), Nothing, MappingType.Element)          ' Row_no
            MyBase.Columns.Add(m_Row_noColumn)          ' Row_no
            m_Row_noColumn.AllowDBNull = False          ' Row_no
            m_Row_noColumn.Caption = "Row_no"          ' Row_no

            m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(Integer), Nothing, MappingType.Element)          ' Medicalrecord_id
            MyBase.Columns.Add(m_Medicalrecord_idColumn)          ' Medicalrecord_id
            m_Medicalrecord_idColumn.AllowDBNull = False          ' Medicalrecord_id
            m_Medicalrecord_idColumn.Caption = "Medicalrecord_id"          ' Medicalrecord_id

            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)          ' Base_id
            MyBase.Columns.Add(m_Base_idColumn)          ' Base_id
            m_Base_idColumn.AllowDBNull = False          ' Base_id
            m_Base_idColumn.Caption = "Base_id"          ' Base_id

            ' Date maps to .NET DateTime, so the column stores both date and time.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)          ' Create_date
            MyBase.Columns.Add(m_Create_dateColumn)          ' Create_date
            m_Create_dateColumn.AllowDBNull = False          ' Create_date
            m_Create_dateColumn.Caption = "Create_date"          ' Create_date

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)          ' Create_user_id
            MyBase.Columns.Add(m_Create_user_idColumn)          ' Create_user_id
            m_Create_user_idColumn.AllowDBNull = False          ' Create_user_id
            m_Create_user_idColumn.Caption = "Create_user_id"          ' Create_user_id

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)          ' Update_date
            MyBase.Columns.Add(m_Update_dateColumn)          ' Update_date
            m_Update_dateColumn.AllowDBNull = False          ' Update_date
            m_Update_dateColumn.Caption = "Update_date"          ' Update_date

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)          ' Update_user_id
            MyBase.Columns.Add(m_Update_user_idColumn)          ' Update_user_id
            m_Update_user_idColumn.AllowDBNull = False          ' Update_user_id
            m_Update_user_idColumn.Caption = "Update_user_id"          ' Update_user_id

            ' Typed as the DataState enum rather than Integer, so the column holds values of that
            ' enum type.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(DataState), Nothing, MappingType.Element)          ' Data_state
            MyBase.Columns.Add(m_Data_stateColumn)          ' Data_state
            m_Data_stateColumn.AllowDBNull = False          ' Data_state
            m_Data_stateColumn.Caption = "Data_state"          ' Data_state

        End Sub 'InitClass		

#End Region

#Region "New() & RowType"

        ' NEW & ROWTYPE

        Public Function NewCg_valueRow() As Cg_valueRow
            ' NewRow goes through NewRowFromBuilder, so the result is a detached Cg_valueRow with
            ' this table's schema. It joins the table only when passed to AddCg_valueRow.
            Return CType(Me.NewRow(), Cg_valueRow)
        End Function 'NewCg_valueRow						

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row the base DataTable creates for this table passes through here. This keeps
            ' the casts in Item, FindByPrimaryKey, NewCg_valueRow and the add overload valid.
            Return New Cg_valueRow(builder)
        End Function 'NewRowFromBuilder				

        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base DataTable which row type to use when it builds row arrays, such as
            ' the array returned by Select.
            Return GetType(Cg_valueRow)
        End Function 'GetRowType Cg_valueTable		

#End Region

#Region "Events & Delete"

        ' OVERLOAD EVENT : ROWCHANGED 

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' Each of these overrides only forwards to the base, which raises the matching public
            ' event. Dropping the MyBase call would silence that event for every handler.
            MyBase.OnRowChanged(e)
        End Sub ' Cg_valueTable OnRowChanged			

        ' OVERLOAD EVENT : ROWCHANGING 

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowChanging handlers still run before a change is applied to the row.
            MyBase.OnRowChanging(e)
        End Sub ' Cg_valueTable OnRowChanging			

        ' OVERLOAD EVENT : ROWDELETED 

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowDeleted handlers run after a row has been marked deleted.
            MyBase.OnRowDeleted(e)
        End Sub ' Cg_valueTable OnRowDeleted			

        ' OVERLOAD EVENT : ROWDELETING 

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowDeleting handlers run before the deletion takes effect.
            MyBase.OnRowDeleting(e)
        End Sub ' Cg_valueTable OnRowDeleting			

        ' DELETE

        Public Sub RemoveCg_valueRow(ByVal row As Cg_valueRow)
            ' Rows.Remove takes the row out of the collection at once instead of marking it
            ' Deleted, so a data adapter update will not see it as a deletion. The row must belong
            ' to this table.
            MyBase.Rows.Remove(row)
        End Sub 'RemoveCg_valueRow  

#End Region

#Region "AddRow"

        ''' <summary>
        ''' Creates a row, writes 0 into its first item, adds it to Rows and returns the same row
        ''' object. Given the column order in InitClass, that first item is Value_id.
        ''' </summary>
        Public Overloads Function AddCg_valueRow() As Cg_valueRow
            Dim rowCg_valueRow As Cg_valueRow = CType(Me.NewRow(), Cg_valueRow)
            ' An ItemArray shorter than the column count sets only the leading items and leaves
            ' the rest as NewRow made them. Only Value_id (index 0) is written here.
            rowCg_valueRow.ItemArray = New Object() {0}
            MyBase.Rows.Add(rowCg_valueRow)
            ' Returns the row object that now sits in Rows, so later edits to it change the
            ' table's contents directly.
            Return rowCg_valueRow
        End Function 'AddCg_valueRow					

#End Region

    End Class 'Cg_valueTable Cg_value


#Region "DataTable"
    ''' <summary>
    ''' Typed table for the check view: application ids, patient, nine integer check flags, a
    ''' patient update stamp and the common audit fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Check_viewTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        ' TABLE SCHEMA

        Private m_App_log_idColumn As DataColumn          ' App_log_id

        ''' <summary>
        ''' Unlike Cg_valueTable, most columns here accept DBNull. Only the five audit fields, from
        ''' Create_date to Data_state, are required.
        ''' </summary>
        Private m_App_kbnColumn As DataColumn          ' App_kbn

        Private m_App_function_kbnColumn As DataColumn          ' App_function_kbn

        Private m_Patient_idColumn As DataColumn          ' Patient_id

        ''' <summary>
        ''' Check_1 to Check_9 are nine Integer columns with identical settings, each nullable.
        ''' </summary>
        Private m_Check_1Column As DataColumn          ' Check_1

        Private m_Check_2Column As DataColumn          ' Check_2

        Private m_Check_3Column As DataColumn          ' Check_3

        Private m_Check_4Column As DataColumn          ' Check_4

        Private m_Check_5Column As DataColumn          ' Check_5

        Private m_Check_6Column As DataColumn          ' Check_6

        Private m_Check_7Column As DataColumn          ' Check_7

        Private m_Check_8Column As DataColumn          ' Check_8

        Private m_Check_9Column As DataColumn          ' Check_9

        ''' <summary>
        ''' Updatepatient_date is the only Date column besides Create_date and Update_date.
        ''' </summary>
        Private m_Updatepatient_dateColumn As DataColumn          ' Updatepatient_date

        Private m_Updatepatient_user_idColumn As DataColumn          ' Updatepatient_user_id

        Private m_Medical_noColumn As DataColumn          ' Medical_no

        ''' <summary>
        ''' Base_id is nullable here, while the Base_id of Cg_valueTable is required.
        ''' </summary>
        Private m_Base_idColumn As DataColumn          ' Base_id

        Private m_Create_dateColumn As DataColumn          ' Create_date

        Private m_Create_user_idColumn As DataColumn          ' Create_user_id

        Private m_Update_dateColumn As DataColumn          ' Update_date

        Private m_Update_user_idColumn As DataColumn          ' Update_user_id

        Private m_Data_stateColumn As DataColumn          ' Data_state


#Region "Construstors"

        ' CONSTRUCTORS

        Friend Sub New()
            ' The table name is fixed here. InitClass must run before any column property is read,
            ' because it also sets the column fields.
            MyBase.New("Check_viewTable")
            Me.InitClass()
        End Sub 'New		
        ''' <summary>
        ''' Copies the source table's name and settings by the same rules as the Cg_valueTable
        ''' copying constructor. It adds no columns, so the fields need InitVars before the column
        ''' properties are used.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' The source table must belong to a DataSet. CaseSensitive, Locale and Namespace are
            ' copied only where they differ from that DataSet's values.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings are copied without comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub 'New		

#End Region

#Region "Table Properties"

        ' PROPERTIES


        <System.ComponentModel.Browsable(False)> _
             ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count, hidden from designer property grids.
                Return MyBase.Rows.Count
            End Get
        End Property 'Count

        ''' <summary>
        ''' Zero-based position into Rows; an out-of-range index throws from the row collection.
        ''' </summary>
        Default ReadOnly Property Item(ByVal index As Integer) As Check_viewRow
            Get
                ' The cast holds because NewRowFromBuilder creates only Check_viewRow objects for
                ' this table.
                Return CType(MyBase.Rows(index), Check_viewRow)
            End Get
        End Property

#End Region

#Region "Column Properties"

        ' COLUMN PROPERTIES

        Friend ReadOnly Property App_log_idColumn() As DataColumn          ' App_log_id
            Get
                ' Like those of Cg_valueTable, these Friend properties return the stored fields,
                ' which are Nothing until InitClass or InitVars has run on this instance.
                Return m_App_log_idColumn
            End Get
        End Property

        Friend ReadOnly Property App_kbnColumn() As DataColumn          ' App_kbn
            Get
                Return m_App_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property App_function_kbnColumn() As DataColumn          ' App_function_kbn
            Get
                Return m_App_function_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn          ' Patient_id
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Check_1Column() As DataColumn          ' Check_1
            Get
                ' Each check column property follows the same pattern, returning the field set for
                ' that column's name.
                Return m_Check_1Column
            End Get
        End Property

        Friend ReadOnly Property Check_2Column() As DataColumn          ' Check_2
            Get
                Return m_Check_2Column
            End Get
        End Property

        Friend ReadOnly Property Check_3Column() As DataColumn          ' Check_3
            Get
                Return m_Check_3Column
            End Get
        End Property

        Friend ReadOnly Property Check_4Column() As DataColumn          ' Check_4
            Get
                Return m_Check_4Column
            End Get
        End Property

        Friend ReadOnly Property Check_5Column() As DataColumn          ' Check_5
            Get
                Return m_Check_5Column
            End Get
        End Property

        Friend ReadOnly Property Check_6Column() As DataColumn          ' Check_6
            Get
                Return m_Check_6Column
            End Get
        End Property

        Friend ReadOnly Property Check_7Column() As DataColumn          ' Check_7
            Get
                Return m_Check_7Column
            End Get
        End Property

        Friend ReadOnly Property Check_8Column() As DataColumn          ' Check_8
            Get
                Return m_Check_8Column
            End Get
        End Property

        Friend ReadOnly Property Check_9Column() As DataColumn          ' Check_9
            Get
                Return m_Check_9Column
            End Get
        End Property

        Friend ReadOnly Property Updatepatient_dateColumn() As DataColumn          ' Updatepatient_date
            Get
                Return m_Updatepatient_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Updatepatient_user_idColumn() As DataColumn          ' Updatepatient_user_id
            Get
                Return m_Updatepatient_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_noColumn() As DataColumn          ' Medical_no
            Get
                Return m_Medical_noColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn          ' Base_id
            Get
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn          ' Create_date
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn          ' Create_user_id
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn          ' Update_date
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn          ' Update_user_id
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn          ' Data_state
            Get
                ' Returns the column typed as the DataState enum.
                Return m_Data_stateColumn
            End Get
        End Property

#End Region

#Region "Add & Find & GetEnumerator"

        ' ADD & FIND & GETENUMERATOR

        Public Overloads Sub AddCheck_viewRow(ByVal row As Check_viewRow)
            ' Adds a row created by this table. Create_date, Create_user_id, Update_date,
            ' Update_user_id and Data_state must be set first, since those five columns disallow
            ' DBNull; the other seventeen may stay null.
            MyBase.Rows.Add(row)
        End Sub 'AddCheck_viewRow					

        ''' <summary>
        ''' Takes no key values and passes an empty key array to Rows.Find, which matches against
        ''' the table's PrimaryKey columns. When Find returns Nothing, the cast passes it through
        ''' unchanged.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey() As Check_viewRow
            Return CType(MyBase.Rows.Find(New Object() {}), Check_viewRow)
        End Function 'FindByPrimaryKey		

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Yields the rows as Object; each one casts to Check_viewRow. Rows must not change
            ' while the loop runs.
            Return MyBase.Rows.GetEnumerator()
        End Function 'GetEnumerator

#End Region

#Region "CreateInstance() & Clone()"

        ' CREATEINSTANCE & CLONE

        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone builds the copy through CreateInstance, so the clone's column fields may
            ' still point at the columns its InitClass built. InitVars looks each column up by name
            ' and rebinds them to the clone's columns before the clone is returned.
            Dim cln As Check_viewTable = CType(MyBase.Clone(), Check_viewTable)
            cln.InitVars()
            Return cln
        End Function 'Clone

        ''' <summary>
        ''' Returning a new Check_viewTable gives the copy its own columns from InitClass. The cast
        ''' to Check_viewTable in Clone relies on this exact type.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' Called by the base Clone. New runs InitClass, which also sets the new table's column
            ' fields.
            Return New Check_viewTable
        End Function

#End Region

#Region "InitVars() & InitClass()"

        ' INIT VARS : INITVARS & INITCLASS

        Friend Sub InitVars()
            ' Uses the same name lookup as in Cg_valueTable, covering all twenty-two columns. Keep
            ' this list in step with InitClass, since a missing name leaves its field Nothing.
            m_App_log_idColumn = MyBase.Columns("App_log_id")          ' App_log_id
            m_App_kbnColumn = MyBase.Columns("App_kbn")          ' App_kbn
            m_App_function_kbnColumn = MyBase.Columns("App_function_kbn")          ' App_function_kbn
            m_Patient_idColumn = MyBase.Columns("Patient_id")          ' Patient_id
            m_Check_1Column = MyBase.Columns("Check_1")          ' Check_1
            m_Check_2Column = MyBase.Columns("Check_2")          ' Check_2
            m_Check_3Column = MyBase.Columns("Check_3")          ' Check_3
            m_Check_4Column = MyBase.Columns("Check_4")          ' Check_4
            m_Check_5Column = MyBase.Columns("Check_5")          ' Check_5
            m_Check_6Column = MyBase.Columns("Check_6")          ' Check_6
            m_Check_7Column = MyBase.Columns("Check_7")          ' Check_7
            m_Check_8Column = MyBase.Columns("Check_8")          ' Check_8
            m_Check_9Column = MyBase.Columns("Check_9")          ' Check_9
            m_Updatepatient_dateColumn = MyBase.Columns("Updatepatient_date")          ' Updatepatient_date
            m_Updatepatient_user_idColumn = MyBase.Columns("Updatepatient_user_id")          ' Updatepatient_user_id
            m_Medical_noColumn = MyBase.Columns("Medical_no")          ' Medical_no
            m_Base_idColumn = MyBase.Columns("Base_id")          ' Base_id
            m_Create_dateColumn = MyBase.Columns("Create_date")          ' Create_date
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")          ' Create_user_id
            m_Update_dateColumn = MyBase.Columns("Update_date")          ' Update_date
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")          ' Update_user_id
            m_Data_stateColumn = MyBase.Columns("Data_state")          ' Data_state
        End Sub 'InitVars		

        ''' <summary>
        ''' Adds the twenty-two columns in order, so App_log_id is ItemArray index 0, Check_1 index
        ''' 4, Check_9 index 12, Base_id index 16 and Data_state index 21.
        ''' </summary>
        Friend Sub InitClass()
            m_App_log_idColumn = New DataColumn("App_log_id", GetType(Integer), Nothing, MappingType.Element)          ' App_log_id
            MyBase.Columns.Add(m_App_log_idColumn)          ' App_log_id
            ' AllowDBNull is True for the first seventeen columns, App_log_id through Base_id, so
            ' rows may leave them null.
            m_App_log_idColumn.AllowDBNull = True          ' App_log_id
            m_App_log_idColumn.Caption = "App_log_id"          ' App_log_id

            m_App_kbnColumn = New DataColumn("App_kbn", GetType(Integer), Nothing, MappingType.Element)          ' App_kbn
            MyBase.Columns.Add(m_App_kbnColumn)          ' App_kbn
            m_App_kbnColumn.AllowDBNull = True          ' App_kbn
            m_App_kbnColumn.Caption = "App_kbn"          ' App_kbn

            m_App_function_kbnColumn = New DataColumn("App_function_kbn", GetType(Integer), Nothing, MappingType.Element)          ' App_function_kbn
            MyBase.Columns.Add(m_App_function_kbnColumn)          ' App_function_kbn
            m_App_function_kbnColumn.AllowDBNull = True          ' App_function_kbn
            m_App_function_kbnColumn.Caption = "App_function_kbn"          ' App_function_kbn

            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)          ' Patient_id
            MyBase.Columns.Add(m_Patient_idColumn)          ' Patient_id
            m_Patient_idColumn.AllowDBNull = True          ' Patient_id
            m_Patient_idColumn.Caption = "Patient_id"          ' Patient_id

            ' The check columns are Integer, not Boolean, so each can hold any whole number as
            ' well as DBNull.
            m_Check_1Column = New DataColumn("Check_1", GetType(Integer), Nothing, MappingType.Element)          ' Check_1
            MyBase.Columns.Add(m_Check_1Column)          ' Check_1
            m_Check_1Column.AllowDBNull = True          ' Check_1
            m_Check_1Column.Caption = "Check_1"          ' Check_1

            m_Check_2Column = New DataColumn("Check_2", GetType(Integer), Nothing, MappingType.Element)          ' Check_2
            MyBase.Columns.Add(m_Check_2Column)          ' Check_2
            m_Check_2Column.AllowDBNull = True          ' Check_2
            m_Check_2Column.Caption = "Check_2"          ' Check_2

            m_Check_3Column = New DataColumn("Check_3", GetType(Integer), Nothing, MappingType.Element)          ' Check_3
            MyBase.Columns.Add(m_Check_3Column)          ' Check_3
            m_Check_3Column.AllowDBNull = True          ' Check_3
            m_Check_3Column.Caption = "Check_3"          ' Check_3

            m_Check_4Column = New DataColumn("Check_4", GetType(Integer), Nothing, MappingType.Element)          ' Check_4
            MyBase.Columns.Add(m_Check_4Column)          ' Check_4
            m_Check_4Column.AllowDBNull = True          ' Check_4
            m_Check_4Column.Caption = "Check_4"          ' Check_4

            m_Check_5Column = New DataColumn("Check_5", GetType(Integer), Nothing, MappingType.Element)          ' Check_5
            MyBase.Columns.Add(m_Check_5Column)          ' Check_5
            m_Check_5Column.AllowDBNull = True          ' Check_5
            m_Check_5Column.Caption = "Check_5"          ' Check_5

            m_Check_6Column = New DataColumn("Check_6", GetType(Integer), Nothing, MappingType.Element)          ' Check_6
            MyBase.Columns.Add(m_Check_6Column)          ' Check_6
            m_Check_6Column.AllowDBNull = True          ' Check_6
            m_Check_6Column.Caption = "Check_6"          ' Check_6

            m_Check_7Column = New DataColumn("Check_7", GetType(Integer), Nothing, MappingType.Element)          ' Check_7
            MyBase.Columns.Add(m_Check_7Column)          ' Check_7
            m_Check_7Column.AllowDBNull = True          ' Check_7
            m_Check_7Column.Caption = "Check_7"          ' Check_7

            m_Check_8Column = New DataColumn("Check_8", GetType(Integer), Nothing, MappingType.Element)          ' Check_8
            MyBase.Columns.Add(m_Check_8Column)          ' Check_8
            m_Check_8Column.AllowDBNull = True          ' Check_8
            m_Check_8Column.Caption = "Check_8"          ' Check_8

            m_Check_9Column = New DataColumn("Check_9", GetType(Integer), Nothing, MappingType.Element)          ' Check_9
            MyBase.Columns.Add(m_Check_9Column)          ' Check_9
            m_Check_9Column.AllowDBNull = True          ' Check_9
            m_Check_9Column.Caption = "Check_9"          ' Check_9

            ' Date maps to DateTime, so this stamp keeps a time as well as a date.
            m_Updatepatient_dateColumn = New DataColumn("Updatepatient_date", GetType(Date), Nothing, MappingType.Element)          ' Updatepatient_date
            MyBase.Columns.Add(m_Updatepatient_dateColumn)          ' Updatepatient_date
            m_Updatepatient_dateColumn.AllowDBNull = True          ' Updatepatient_date
            m_Updatepatient_dateColumn.Caption = "Updatepatient_date"          ' Updatepatient_date

            m_Updatepatient_user_idColumn = New DataColumn("Updatepatient_user_id", GetType(Integer), Nothing, MappingType.Element)          ' Updatepatient_user_id
            MyBase.Columns.Add(m_Updatepatient_user_idColumn)          ' Updatepatient_user_id
            m_Updatepatient_user_idColumn.AllowDBNull = True          ' Updatepatient_user_id
            m_Updatepatient_user_idColumn.Caption = "Updatepatient_user_id"          ' Updatepatient_user_id

            m_Medical_noColumn = New DataColumn("Medical_no", GetType(Integer), Nothing, MappingType.Element)          ' Medical_no
            MyBase.Columns.Add(m_Medical_noColumn)          ' Medical_no
            m_Medical_noColumn.AllowDBNull = True          ' Medical_no
            m_Medical_noColumn.Caption = "Medical_no"          ' Medical_no

            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)          ' Base_id
            MyBase.Columns.Add(m_Base_idColumn)          ' Base_id
            m_Base_idColumn.AllowDBNull = True          ' Base_id
            m_Base_idColumn.Caption = "Base_id"          ' Base_id

            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)          ' Create_date
            MyBase.Columns.Add(m_Create_dateColumn)          ' Create_date
            ' From Create_date on, AllowDBNull is False, matching the required audit fields of
            ' Cg_valueTable.
            m_Create_dateColumn.AllowDBNull = False          ' Create_date
            m_Create_dateColumn.Caption = "Create_date"          ' Create_date

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)          ' Create_user_id
            MyBase.Columns.Add(m_Create_user_idColumn)          ' Create_user_id
            m_Create_user_idColumn.AllowDBNull = False          ' Create_user_id
            m_Create_user_idColumn.Caption = "Create_user_id"          ' Create_user_id

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)          ' Update_date
            MyBase.Columns.Add(m_Update_dateColumn)          ' Update_date
            m_Update_dateColumn.AllowDBNull = False          ' Update_date
            m_Update_dateColumn.Caption = "Update_date"          ' Update_date

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)          ' Update_user_id
            MyBase.Columns.Add(m_Update_user_idColumn)          ' Update_user_id
            m_Update_user_idColumn.AllowDBNull = False          ' Update_user_id
            m_Update_user_idColumn.Caption = "Update_user_id"          ' Update_user_id

            ' Typed as the DataState enum, the same as in Cg_valueTable, and required.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(DataState), Nothing, MappingType.Element)          ' Data_state
            MyBase.Columns.Add(m_Data_stateColumn)          ' Data_state
            m_Data_stateColumn.AllowDBNull = False          ' Data_state
            m_Data_stateColumn.Caption = "Data_state"          ' Data_state

        End Sub 'InitClass		

#End Region

#Region "New() & RowType"

        ' NEW & ROWTYPE

        Public Function NewCheck_viewRow() As Check_viewRow
            ' Returns a detached Check_viewRow with this table's schema; it joins Rows only
            ' through AddCheck_viewRow.
            Return CType(Me.NewRow(), Check_viewRow)
        End Function 'NewCheck_viewRow						

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table creates is built here, which keeps the Check_viewRow casts
            ' elsewhere in the class valid.
            Return New Check_viewRow(builder)
        End Function 'NewRowFromBuilder				

        Protected Overrides Function GetRowType() As System.Type
            ' Lets the base table build arrays of Check_viewRow, such as the one returned by
            ' Select.
            Return GetType(Check_viewRow)
        End Function 'GetRowType Check_viewTable		

#End Region

#Region "Events & Delete"

        ' OVERLOAD EVENT : ROWCHANGED 

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' These overrides only forward to the base, which raises the public row events. Keep
            ' each MyBase call so that handlers still fire.
            MyBase.OnRowChanged(e)
        End Sub ' Check_viewTable OnRowChanged			

        ' OVERLOAD EVENT : ROWCHANGING 

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowChanging handlers run before the change is applied.
            MyBase.OnRowChanging(e)
        End Sub ' Check_viewTable OnRowChanging			

        ' OVERLOAD EVENT : ROWDELETED 

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowDeleted handlers run once the row is marked deleted.
            MyBase.OnRowDeleted(e)
        End Sub ' Check_viewTable OnRowDeleted			

        ' OVERLOAD EVENT : ROWDELETING 

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Forwards so RowDeleting handlers run before the deletion.
            MyBase.OnRowDeleting(e)
        End Sub ' Check_viewTable OnRowDeleting			

        ' DELETE

        Public Sub RemoveCheck_viewRow(ByVal row As Check_viewRow)
            ' Removes the row outright instead of marking it Deleted, so a data adapter update
            ' does not see the removal. The row must belong to this table.
            MyBase.Rows.Remove(row)
        End Sub 'RemoveCheck_viewRow  

#End Region

#Region "AddRow"

        ''' <summary>
        ''' Creates a row, writes 0 into its first item, adds it and returns it. With the InitClass
        ''' order, that first item is App_log_id.
        ''' </summary>
        Public Overloads Function AddCheck_viewRow() As Check_viewRow
            Dim rowCheck_viewRow As Check_viewRow = CType(Me.NewRow(), Check_viewRow)
            ' The one-element ItemArray sets only index 0; the other twenty-one items keep the
            ' values NewRow gave them.
            rowCheck_viewRow.ItemArray = New Object() {0}
            MyBase.Rows.Add(rowCheck_viewRow)
            ' Returns the row that is now in Rows, so the caller's later edits change the table
            ' directly.
            Return rowCheck_viewRow
        End Function 'AddCheck_viewRow					

#End Region

    End Class 'Check_viewTable Check_view

#End Region

End Namespace
