' Defines two typed DataTable classes, each with its own fixed column schema, strongly typed rows,
' and typed add, find, remove and index helpers over the base Rows collection. A table built with
' the parameterless constructor runs InitClass, which creates each column and keeps a reference to
' it in a private field. Clone instead calls InitVars, which fills the same fields again by
' looking the columns up by name. Row creation goes through NewRow, which the base DataTable
' routes to NewRowFromBuilder, so rows made by these tables are the matching typed row class; the
' casts in Items, FindByPrimaryKey and the New...Row helpers depend on that.
Option Explicit On
Option Strict On

Namespace Schema


    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members when stepping from
    ''' calling code, rather than into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Medical_record_categoryTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column references, one per column, set by InitClass when the table is built or by
        ''' InitVars after a clone. The Friend ...Column properties return them so other code can
        ''' index rows by DataColumn instead of by name string.
        ''' </summary>
        Private m_Medical_record_category_idColumn As DataColumn
        Private m_Medical_record_category_nameColumn As DataColumn
        Private m_Insurance_flagColumn As DataColumn
        Private m_Treatment_user_idColumn As DataColumn
        Private m_Default_templateColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Expire_dateColumn As DataColumn
        Private m_OverlayColumn As DataColumn
        Private m_Account_to_titleColumn As DataColumn
        Private m_Back_colorColumn As DataColumn
        Private m_Fore_colorColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds an empty table with the full schema. CreateInstance also uses this constructor.
        ''' InitClass must run here because it is the only code in this class that adds the 17
        ''' columns and fills the column fields.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Medical_record_categoryTable")
            InitClass()

        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table, not its columns or rows, so no
        ''' column is added and the column fields stay Nothing. The source table must belong to a
        ''' DataSet, because table.DataSet is read in each comparison and a Nothing DataSet raises
        ''' NullReferenceException.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source differs from its
            ' DataSet's value; leaving them unset lets the new table take the value of the DataSet
            ' it is later added to.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If

            ' Locales are compared by culture name through ToString. For example, a source table
            ' on ja-JP inside an en-US DataSet has its locale copied, while two en-US values lead
            ' to no assignment.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If

            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If

            ' These three settings are copied with no comparison, whatever their value.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub


        ''' <summary>
        ''' Browsable(False) hides this from designer property grids. The value is just Rows.Count,
        ''' so it is 0 for an empty table.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows still holds rows marked Deleted until AcceptChanges runs, so Count and
                ' Items include them. Rows that were Added and then deleted leave Rows at once.
                Return Me.Rows.Count
            End Get
        End Property


        ''' <summary>
        ''' Default property, so table(i) returns the typed row at position i. An index outside 0 to
        ''' Count - 1 raises IndexOutOfRangeException from Rows.
        ''' </summary>
        Default Public ReadOnly Property Items(ByVal index As Integer) As Medical_record_categoryRow
            Get
                Return CType(Me.Rows(index), Medical_record_categoryRow)
            End Get
        End Property


        ''' <summary>
        ''' Each Friend ...Column property returns its cached field. It is Nothing when the table
        ''' came from the copying constructor, or when InitVars found no column with that name.
        ''' </summary>
        Friend ReadOnly Property Medical_record_category_idColumn() As DataColumn
            Get
                Return Me.m_Medical_record_category_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_record_category_nameColumn() As DataColumn
            Get
                Return Me.m_Medical_record_category_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_flagColumn() As DataColumn
            Get
                Return Me.m_Insurance_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
            Get
                Return Me.m_Treatment_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Default_templateColumn() As DataColumn
            Get
                Return Me.m_Default_templateColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return Me.m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Expire_dateColumn() As DataColumn
            Get
                Return Me.m_Expire_dateColumn
            End Get
        End Property

        Friend ReadOnly Property OverlayColumn() As DataColumn
            Get
                Return Me.m_OverlayColumn
            End Get
        End Property

        Friend ReadOnly Property Account_to_titleColumn() As DataColumn
            Get
                Return Me.m_Account_to_titleColumn
            End Get
        End Property

        Friend ReadOnly Property Back_colorColumn() As DataColumn
            Get
                Return Me.m_Back_colorColumn
            End Get
        End Property

        Friend ReadOnly Property Fore_colorColumn() As DataColumn
            Get
                Return Me.m_Fore_colorColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property


#Region " IEnumerable "

        ''' <summary>
        ''' Rows.Add rejects a row that already belongs to a table. It also applies the AllowDBNull
        ''' settings from InitClass, and raises ConstraintException on a duplicate key when a
        ''' PrimaryKey has been assigned.
        ''' </summary>
        Public Overloads Sub AddMedical_record_categoryRow(ByVal row As Medical_record_categoryRow)
            Me.Rows.Add(row)
        End Sub


        ''' <summary>
        ''' Rows.Find needs the table's PrimaryKey to be set; InitClass sets none, so it has to be
        ''' assigned before this is called, or Find raises MissingPrimaryKeyException. For example,
        ''' FindByPrimaryKey(5) searches with the one-element key {5} and returns Nothing when no
        ''' row matches.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey(ByVal medical_record_category_id As Integer) As Medical_record_categoryRow
            Return CType(Me.Rows.Find(New Object() {medical_record_category_id}), Medical_record_categoryRow)
        End Function

        ''' <summary>
        ''' Hands out the base Rows enumerator, so changing Rows while enumerating makes the
        ''' enumerator fail on its next step.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
#End Region

        ''' <summary>
        ''' MyBase.Clone gets a blank instance of this class through CreateInstance and copies the
        ''' schema into it, without rows. InitVars then fills the clone's column fields from its own
        ''' Columns by name, so the accessors match the clone's actual columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Medical_record_categoryTable = CType(MyBase.Clone, Medical_record_categoryTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this to get an empty instance of the derived class; that is why the
        ''' CType in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Medical_record_categoryTable
        End Function

        ''' <summary>
        ''' Looks up each column by its exact name. DataColumnCollection returns Nothing for an
        ''' unknown name, so a renamed or missing column leaves its field Nothing instead of raising
        ''' an error.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_Medical_record_category_idColumn = MyBase.Columns("Medical_record_category_id")
            Me.m_Medical_record_category_nameColumn = MyBase.Columns("Medical_record_category_name")
            Me.m_Insurance_flagColumn = MyBase.Columns("Insurance_flag")
            Me.m_Treatment_user_idColumn = MyBase.Columns("Treatment_user_id")
            Me.m_Default_templateColumn = MyBase.Columns("Default_template")
            Me.m_SeqColumn = MyBase.Columns("Seq")
            Me.m_Expire_dateColumn = MyBase.Columns("Expire_date")
            Me.m_OverlayColumn = MyBase.Columns("Overlay")
            Me.m_Account_to_titleColumn = MyBase.Columns("Account_to_title")
            Me.m_Back_colorColumn = MyBase.Columns("Back_color")
            Me.m_Fore_colorColumn = MyBase.Columns("Fore_color")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Columns are added in the order shown, so their ordinals run from 0 for the id to 16 for
        ''' Data_state, and ItemArray fills them by position. MappingType.Element writes each column
        ''' as an XML element, and each Caption matches its column name.
        ''' </summary>
        Friend Sub InitClass()
            ' Non-null Int32 key column at ordinal 0; it is the column that
            ' AddMedical_record_categoryRow() fills.
            Me.m_Medical_record_category_idColumn = New DataColumn("Medical_record_category_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Medical_record_category_idColumn)
            Me.m_Medical_record_category_idColumn.AllowDBNull = False
            Me.m_Medical_record_category_idColumn.Caption = "Medical_record_category_id"
            Me.m_Medical_record_category_nameColumn = New DataColumn("Medical_record_category_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Medical_record_category_nameColumn)
            Me.m_Medical_record_category_nameColumn.AllowDBNull = True
            Me.m_Medical_record_category_nameColumn.Caption = "Medical_record_category_name"
            ' Boolean columns allow DBNull, so they can hold True, False or no value, and code
            ' that reads them must check for DBNull first.
            Me.m_Insurance_flagColumn = New DataColumn("Insurance_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Insurance_flagColumn)
            Me.m_Insurance_flagColumn.AllowDBNull = True
            Me.m_Insurance_flagColumn.Caption = "Insurance_flag"
            Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Treatment_user_idColumn)
            Me.m_Treatment_user_idColumn.AllowDBNull = True
            Me.m_Treatment_user_idColumn.Caption = "Treatment_user_id"
            Me.m_Default_templateColumn = New DataColumn("Default_template", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Default_templateColumn)
            ' A column with AllowDBNull False and no DefaultValue starts as DBNull in a new row,
            ' so it must be given a value before the row is added to Rows.
            Me.m_Default_templateColumn.AllowDBNull = False
            Me.m_Default_templateColumn.Caption = "Default_template"
            Me.m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_SeqColumn)
            Me.m_SeqColumn.AllowDBNull = False
            Me.m_SeqColumn.Caption = "Seq"
            ' Nullable DateTime: a row with no value here holds DBNull, not DateTime.MinValue.
            Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Expire_dateColumn)
            Me.m_Expire_dateColumn.AllowDBNull = True
            Me.m_Expire_dateColumn.Caption = "Expire_date"
            Me.m_OverlayColumn = New DataColumn("Overlay", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_OverlayColumn)
            Me.m_OverlayColumn.AllowDBNull = False
            Me.m_OverlayColumn.Caption = "Overlay"
            Me.m_Account_to_titleColumn = New DataColumn("Account_to_title", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Account_to_titleColumn)
            Me.m_Account_to_titleColumn.AllowDBNull = True
            Me.m_Account_to_titleColumn.Caption = "Account_to_title"
            ' Both color columns are nullable Int32 values.
            Me.m_Back_colorColumn = New DataColumn("Back_color", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Back_colorColumn)
            Me.m_Back_colorColumn.AllowDBNull = True
            Me.m_Back_colorColumn.Caption = "Back_color"
            Me.m_Fore_colorColumn = New DataColumn("Fore_color", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Fore_colorColumn)
            Me.m_Fore_colorColumn.AllowDBNull = True
            Me.m_Fore_colorColumn.Caption = "Fore_color"
            Me.m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            ' The four Create_ and Update_ columns all reject DBNull, so each of them must be
            ' filled before a row is added.
            Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            ' The DataType is the DataState enum, not Int32, so under Option Strict a value read
            ' back from this column needs a CType to that enum.
            Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached row that follows the table's schema but is not yet in Rows. It only
        ''' joins the table through AddMedical_record_categoryRow(row) or Rows.Add.
        ''' </summary>
        Public Function NewMedical_record_categoryRow() As Medical_record_categoryRow
            Return CType(Me.NewRow, Medical_record_categoryRow)
        End Function

        ''' <summary>
        ''' The base DataTable calls this for each row it creates, including rows made through
        ''' NewRow. Returning the typed row here is what makes rows created by this table
        ''' Medical_record_categoryRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Medical_record_categoryRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type to build arrays of rows, for example the result of Select, as
        ''' arrays of the typed row class.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Medical_record_categoryRow)
        End Function

        ''' <summary>
        ''' The four event overrides only forward to the base, which is what raises RowChanged,
        ''' RowChanging, RowDeleted and RowDeleting; removing a MyBase call would silence that event
        ''' for every handler.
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
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so no
        ''' Deleted-state row is left for a later update pass to act on. A row not in this table is
        ''' rejected with an exception.
        ''' </summary>
        Public Sub RemoveMedical_record_categoryRow(ByVal row As Medical_record_categoryRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates a row through NewRow and adds it in one step. Assigning a one-element ItemArray
        ''' sets only ordinal 0, so the id becomes 0 and every other column keeps its new-row value.
        ''' </summary>
        Public Overloads Function AddMedical_record_categoryRow() As Medical_record_categoryRow
            Dim row As Medical_record_categoryRow = CType(Me.NewRow, Medical_record_categoryRow)
            row.ItemArray = New Object() {CType(0, Integer)}
            ' If a PrimaryKey on the id has been assigned, a second call adds another id of 0 and
            ' Rows.Add raises ConstraintException.
            Me.Rows.Add(row)
            Return row
        End Function
    End Class


    ''' <summary>
    ''' Like the category table, the debugger steps over this class's members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Medicalcard_imageTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Fifteen column references, filled by InitClass or InitVars and exposed through the
        ''' Friend ...Column properties.
        ''' </summary>
        Private m_Medicalcard_image_idColumn As DataColumn
        Private m_Medicalcard_idColumn As DataColumn
        Private m_Patient_noColumn As DataColumn
        Private m_Document_typeColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Addupdate_dateColumn As DataColumn
        Private m_Examination_dateColumn As DataColumn
        Private m_Page_noColumn As DataColumn
        Private m_Image_noColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds the empty schema through InitClass, which is the only code in this class that
        ''' creates the 15 columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Medicalcard_imageTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Same copying rules as the category table's copying constructor: settings only, no
        ''' columns, and the source must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If

            ' A differing culture name leads to the locale being copied; an equal name leaves
            ' Locale unset, so it is inherited later.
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
        ''' Hidden from property grids; equal to Rows.Count, including rows still marked Deleted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property


        ''' <summary>
        ''' table(i) casts the row at position i; an index outside the range of Rows raises
        ''' IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Items(ByVal index As Integer) As Medicalcard_imageRow
            Get
                Return CType(Me.Rows(index), Medicalcard_imageRow)
            End Get
        End Property


        ''' <summary>
        ''' The Friend column accessors return the cached fields, which are Nothing after the
        ''' copying constructor or after an InitVars lookup that found no column.
        ''' </summary>
        Friend ReadOnly Property Medicalcard_image_idColumn() As DataColumn
            Get
                Return Me.m_Medicalcard_image_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medicalcard_idColumn() As DataColumn
            Get
                Return Me.m_Medicalcard_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_noColumn() As DataColumn
            Get
                Return Me.m_Patient_noColumn
            End Get
        End Property

        Friend ReadOnly Property Document_typeColumn() As DataColumn
            Get
                Return Me.m_Document_typeColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return Me.m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Addupdate_dateColumn() As DataColumn
            Get
                Return Me.m_Addupdate_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Examination_dateColumn() As DataColumn
            Get
                Return Me.m_Examination_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Page_noColumn() As DataColumn
            Get
                Return Me.m_Page_noColumn
            End Get
        End Property

        Friend ReadOnly Property Image_noColumn() As DataColumn
            Get
                Return Me.m_Image_noColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property

#Region " IEnumerable "

        ''' <summary>
        ''' Adds a row made by this table; Rows.Add checks the non-null columns and, if a PrimaryKey
        ''' is set, the uniqueness of the key.
        ''' </summary>
        Public Overloads Sub AddMedicalcard_imageRow(ByVal row As Medicalcard_imageRow)
            Me.Rows.Add(row)
        End Sub


        ''' <summary>
        ''' Depends on a PrimaryKey being assigned to the table, since InitClass leaves it empty.
        ''' The id is boxed into a one-element key array, and the method returns Nothing when no row
        ''' matches.
        ''' </summary>
        Public Overloads Function FindByPrimaryKey(ByVal medicalcard_image_id As Integer) As Medicalcard_imageRow
            Return CType(Me.Rows.Find(New Object() {medicalcard_image_id}), Medicalcard_imageRow)
        End Function

        ''' <summary>
        ''' Exposes the base Rows enumerator, which fails if Rows changes during the loop.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
#End Region


        ''' <summary>
        ''' After the base clone has copied the schema, InitVars fills the clone's column fields
        ''' from the clone's own Columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Medicalcard_imageTable = CType(MyBase.Clone, Medicalcard_imageTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets the base Clone create an empty Medicalcard_imageTable, so the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Medicalcard_imageTable
        End Function

        ''' <summary>
        ''' Each field is looked up by its exact column name; an unknown name gives Nothing with no
        ''' error.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_Medicalcard_image_idColumn = MyBase.Columns("Medicalcard_image_id")
            Me.m_Medicalcard_idColumn = MyBase.Columns("Medicalcard_id")
            Me.m_Patient_noColumn = MyBase.Columns("Patient_no")
            Me.m_Document_typeColumn = MyBase.Columns("Document_type")
            Me.m_SeqColumn = MyBase.Columns("Seq")
            Me.m_Addupdate_dateColumn = MyBase.Columns("Addupdate_date")
            Me.m_Examination_dateColumn = MyBase.Columns("Examination_date")
            Me.m_Page_noColumn = MyBase.Columns("Page_no")
            Me.m_Image_noColumn = MyBase.Columns("Image_no")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub


        ''' <summary>
        ''' Ordinals run from 0 for Medicalcard_image_id to 14 for Data_state, in the order added.
        ''' Base_id is the only column that allows DBNull, so every other column needs a value
        ''' before the row is added.
        ''' </summary>
        Friend Sub InitClass()
            Me.m_Medicalcard_image_idColumn = New DataColumn("Medicalcard_image_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Medicalcard_image_idColumn)
            Me.m_Medicalcard_image_idColumn.AllowDBNull = False
            Me.m_Medicalcard_image_idColumn.Caption = "Medicalcard_image_id"
            Me.m_Medicalcard_idColumn = New DataColumn("Medicalcard_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Medicalcard_idColumn)
            Me.m_Medicalcard_idColumn.AllowDBNull = False
            Me.m_Medicalcard_idColumn.Caption = "Medicalcard_id"
            Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_noColumn)
            Me.m_Patient_noColumn.AllowDBNull = False
            Me.m_Patient_noColumn.Caption = "Patient_no"
            Me.m_Document_typeColumn = New DataColumn("Document_type", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Document_typeColumn)
            Me.m_Document_typeColumn.AllowDBNull = False
            Me.m_Document_typeColumn.Caption = "Document_type"
            Me.m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_SeqColumn)
            Me.m_SeqColumn.AllowDBNull = False
            Me.m_SeqColumn.Caption = "Seq"
            ' Both DateTime columns here reject DBNull, unlike Expire_date in the category table.
            Me.m_Addupdate_dateColumn = New DataColumn("Addupdate_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Addupdate_dateColumn)
            Me.m_Addupdate_dateColumn.AllowDBNull = False
            Me.m_Addupdate_dateColumn.Caption = "Addupdate_date"
            Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Examination_dateColumn)
            Me.m_Examination_dateColumn.AllowDBNull = False
            Me.m_Examination_dateColumn.Caption = "Examination_date"
            Me.m_Page_noColumn = New DataColumn("Page_no", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Page_noColumn)
            Me.m_Page_noColumn.AllowDBNull = False
            Me.m_Page_noColumn.Caption = "Page_no"
            Me.m_Image_noColumn = New DataColumn("Image_no", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Image_noColumn)
            Me.m_Image_noColumn.AllowDBNull = False
            Me.m_Image_noColumn.Caption = "Image_no"
            Me.m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            ' Stored as the DataState enum type, so reading it under Option Strict needs a CType
            ' to that enum.
            Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached typed row; it is not in Rows until it is passed to
        ''' AddMedicalcard_imageRow(row).
        ''' </summary>
        Public Function NewMedicalcard_imageRow() As Medicalcard_imageRow
            Return CType(Me.NewRow, Medicalcard_imageRow)
        End Function

        ''' <summary>
        ''' Every row this table creates goes through here, which is why the casts to
        ''' Medicalcard_imageRow hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Medicalcard_imageRow(builder)
        End Function

        ''' <summary>
        ''' Gives DataTable the row class, so row arrays such as Select results are created as
        ''' Medicalcard_imageRow arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Medicalcard_imageRow)
        End Function

        ''' <summary>
        ''' These overrides only call the base, which raises the matching row events for any
        ''' handlers.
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
        ''' Takes the row out of Rows at once, with no Deleted state left behind; a row not in this
        ''' table is rejected.
        ''' </summary>
        Public Sub RemoveMedicalcard_imageRow(ByVal row As Medicalcard_imageRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray sets only the id at ordinal 0 to 0; the other non-null columns
        ''' keep their new-row values when Rows.Add runs.
        ''' </summary>
        Public Overloads Function AddMedicalcard_imageRow() As Medicalcard_imageRow
            Dim row As Medicalcard_imageRow = CType(Me.NewRow, Medicalcard_imageRow)
            row.ItemArray = New Object() {CType(0, Integer)}
            Me.Rows.Add(row)
            Return row
        End Function
    End Class

End Namespace
