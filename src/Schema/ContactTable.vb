Namespace Schema
''' <summary>
''' Typed DataTable whose constructor builds seventeen columns, three of them typed by enums. The m_
''' fields cache those columns, InitVars re-binds them by name after Clone, and the row factory
''' overrides make every row a ContactRow. DebuggerStepThrough makes the debugger step over the
''' members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ContactTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn. InitClass sets it on construction, and InitVars resets it
    ''' by name after Clone.
    ''' </summary>
    Private m_Contact_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Contact_dateColumn As DataColumn
    Private m_Contact_timeColumn As DataColumn
    ''' <summary>
    ''' Contact_category_kbn and Contact_media_kbn are typed by enums, not by Integer or String, so
    ''' their values come back as ContactCategory and ContactMedia.
    ''' </summary>
    Private m_Contact_category_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_Contact_media_kbnColumn As DataColumn
    ''' <summary>
    ''' Content and Content_text are two separate String columns. Nothing in this table derives one
    ''' from the other.
    ''' </summary>
    Private m_ContentColumn As DataColumn
    Private m_Content_textColumn As DataColumn
    ''' <summary>
    ''' Age is a stored Integer, not a computed column. It is not kept in step with any date in the
    ''' row.
    ''' </summary>
    Private m_AgeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only this assembly constructs the table. The string becomes
    ''' TableName, and InitClass supplies the columns that CreateInstance, and therefore Clone,
    ''' depends on.
    ''' </summary>
    Friend Sub New()
        MyBase.New("ContactTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors return the cached field. It is Nothing only if InitVars could not find the
    ''' column name.
    ''' </summary>
    Friend ReadOnly Property Contact_idColumn() As DataColumn
        Get
            Return Me.m_Contact_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Contact_dateColumn() As DataColumn
        Get
            Return Me.m_Contact_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Contact_timeColumn() As DataColumn
        Get
            Return Me.m_Contact_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Contact_category_kbnColumn() As DataColumn
        Get
            Return Me.m_Contact_category_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property Contact_media_kbnColumn() As DataColumn
        Get
            Return Me.m_Contact_media_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property ContentColumn() As DataColumn
        Get
            Return Me.m_ContentColumn
        End Get
    End Property

    Friend ReadOnly Property Content_textColumn() As DataColumn
        Get
            Return Me.m_Content_textColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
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

    ''' <summary>
    ''' Appends a row, normally one from NewContactRow. Rows.Add raises an exception for a row that
    ''' already belongs to a table. No primary key is declared, so repeated Contact_id values are
    ''' accepted.
    ''' </summary>
    Public Sub AddContactRow(ByVal row As ContactRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance, so the cast to ContactTable holds.
    ''' InitVars then re-reads all seventeen fields by name from the clone's own Columns. The clone
    ''' copies the schema only.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As ContactTable = CType(MyBase.Clone, ContactTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns a new table with all seventeen columns. The base class calls this when it needs an
    ''' empty table of this type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New ContactTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by exact column name. Every string here must match its name in InitClass,
    ''' or that field becomes Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Contact_idColumn = Me.Columns("Contact_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Contact_dateColumn = Me.Columns("Contact_date")
        Me.m_Contact_timeColumn = Me.Columns("Contact_time")
        Me.m_Contact_category_kbnColumn = Me.Columns("Contact_category_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Contact_media_kbnColumn = Me.Columns("Contact_media_kbn")
        Me.m_ContentColumn = Me.Columns("Content")
        Me.m_Content_textColumn = Me.Columns("Content_text")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the columns in a fixed order that sets their ordinals: Contact_id is 0,
    ''' Contact_category_kbn is 4, Contact_media_kbn is 7, Age is 10 and Data_state is 16. No
    ''' expression is used, and MappingType.Element writes each column as an XML element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Contact_idColumn = New DataColumn("Contact_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contact_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Contact_date holds a Date, while Contact_time below is a String, so the time part has no
        ' enforced format and sorts as text.
        Me.m_Contact_dateColumn = New DataColumn("Contact_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contact_dateColumn)
        Me.m_Contact_timeColumn = New DataColumn("Contact_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contact_timeColumn)
        ' The column's type is the ContactCategory enum. Values read from this column come back as
        ' that enum.
        Me.m_Contact_category_kbnColumn = New DataColumn("Contact_category_kbn", GetType(Global.FENDAZA.Common.Enums.ContactCategory), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contact_category_kbnColumn)
        ' Treatment_id and Advertise_id are plain Integer columns. No relation or foreign key to
        ' another table is declared here.
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        ' The column's type is the ContactMedia enum, so values read from it come back as that
        ' enum.
        Me.m_Contact_media_kbnColumn = New DataColumn("Contact_media_kbn", GetType(Global.FENDAZA.Common.Enums.ContactMedia), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contact_media_kbnColumn)
        Me.m_ContentColumn = New DataColumn("Content", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ContentColumn)
        Me.m_Content_textColumn = New DataColumn("Content_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Content_textColumn)
        ' Age has no expression, so it holds whatever value was assigned. It is not recomputed
        ' when other columns change.
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed by the DataState enum, like the Data_state column in the other
        ' schema tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so this cast succeeds. The row stays
    ''' detached until AddContactRow or Rows.Add is called.
    ''' </summary>
    Public Function NewContactRow() As ContactRow
        Return CType(Me.NewRow, ContactRow)
    End Function

    ''' <summary>
    ''' Factory the base class calls for each row it creates, so every row in this table is a
    ''' ContactRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New ContactRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class the row type. It must match the type constructed in NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(ContactRow)
    End Function
End Class
End Namespace
