Namespace Schema
''' <summary>
''' Marks every member of the class so the debugger steps over it rather than into it. The class is
''' a DataTable subclass whose rows are PostalRow objects with 21 fixed columns: text columns for
''' codes and names, six enum-typed classification columns, and six closing bookkeeping columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PostalTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache one reference per column, in the order InitClass adds them. InitClass
    ''' sets them for a new table, and InitVars rebinds them after Clone. The Friend properties
    ''' return them without any lookup by name.
    ''' </summary>
    Private m_CodeColumn As DataColumn
    Private m_Postal_oldColumn As DataColumn
    ''' <summary>
    ''' Postal_old and Postal_new are String columns, so a code such as "007" keeps its leading
    ''' zeros exactly as written, where an Integer column would drop them. Nothing in this table
    ''' checks their length or format.
    ''' </summary>
    Private m_Postal_newColumn As DataColumn
    Private m_Pref_kanaColumn As DataColumn
    Private m_City_kanaColumn As DataColumn
    Private m_Town_kanaColumn As DataColumn
    Private m_PrefColumn As DataColumn
    Private m_CityColumn As DataColumn
    Private m_TownColumn As DataColumn
    Private m_Town_kbn1Column As DataColumn
    Private m_Town_kbn2Column As DataColumn
    Private m_Town_kbn3Column As DataColumn
    Private m_Town_kbn4Column As DataColumn
    Private m_Update_kbnColumn As DataColumn
    Private m_Change_kbnColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' This constructor is Friend, so only code in this assembly can call it, and CreateInstance
    ''' uses it to build copies. "PostalTable" becomes the TableName. InitClass must run here,
    ''' because every column property and NewPostalRow depend on the columns already existing.
    ''' </summary>
    Friend Sub New()
        MyBase.New("PostalTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its cached field as is. It returns Nothing if InitVars found no
    ''' column with the matching name.
    ''' </summary>
    Friend ReadOnly Property CodeColumn() As DataColumn
        Get
            Return Me.m_CodeColumn
        End Get
    End Property

    Friend ReadOnly Property Postal_oldColumn() As DataColumn
        Get
            Return Me.m_Postal_oldColumn
        End Get
    End Property

    Friend ReadOnly Property Postal_newColumn() As DataColumn
        Get
            Return Me.m_Postal_newColumn
        End Get
    End Property

    Friend ReadOnly Property Pref_kanaColumn() As DataColumn
        Get
            Return Me.m_Pref_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property City_kanaColumn() As DataColumn
        Get
            Return Me.m_City_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Town_kanaColumn() As DataColumn
        Get
            Return Me.m_Town_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property PrefColumn() As DataColumn
        Get
            Return Me.m_PrefColumn
        End Get
    End Property

    Friend ReadOnly Property CityColumn() As DataColumn
        Get
            Return Me.m_CityColumn
        End Get
    End Property

    Friend ReadOnly Property TownColumn() As DataColumn
        Get
            Return Me.m_TownColumn
        End Get
    End Property

    Friend ReadOnly Property Town_kbn1Column() As DataColumn
        Get
            Return Me.m_Town_kbn1Column
        End Get
    End Property

    Friend ReadOnly Property Town_kbn2Column() As DataColumn
        Get
            Return Me.m_Town_kbn2Column
        End Get
    End Property

    Friend ReadOnly Property Town_kbn3Column() As DataColumn
        Get
            Return Me.m_Town_kbn3Column
        End Get
    End Property

    Friend ReadOnly Property Town_kbn4Column() As DataColumn
        Get
            Return Me.m_Town_kbn4Column
        End Get
    End Property

    Friend ReadOnly Property Update_kbnColumn() As DataColumn
        Get
            Return Me.m_Update_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Change_kbnColumn() As DataColumn
        Get
            Return Me.m_Change_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' The six columns from Base_id through Data_state share names and data types with the last six
    ''' columns of PointsTable, so code that reads them by name works on rows of either table.
    ''' </summary>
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
    ''' This method expects a row made by NewPostalRow on this same table. Rows.Add throws
    ''' ArgumentException for a row that belongs to another table or is already added. No key is
    ''' declared, so duplicate Code values are accepted.
    ''' </summary>
    Public Sub AddPostalRow(ByVal row As PostalRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies only the schema, creating the object through CreateInstance, which is
    ''' why the cast to PostalTable holds. InitVars then points the copy's fields at the columns
    ''' actually present in the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As PostalTable = CType(MyBase.Clone, PostalTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same kind. Returning
    ''' PostalTable keeps copies typed and keeps their rows PostalRow.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New PostalTable()
    End Function

    ''' <summary>
    ''' This method binds each field to the column of the same name. The names here must match those
    ''' in InitClass, or the field is silently left Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_CodeColumn = Me.Columns("Code")
        Me.m_Postal_oldColumn = Me.Columns("Postal_old")
        Me.m_Postal_newColumn = Me.Columns("Postal_new")
        Me.m_Pref_kanaColumn = Me.Columns("Pref_kana")
        Me.m_City_kanaColumn = Me.Columns("City_kana")
        Me.m_Town_kanaColumn = Me.Columns("Town_kana")
        Me.m_PrefColumn = Me.Columns("Pref")
        Me.m_CityColumn = Me.Columns("City")
        Me.m_TownColumn = Me.Columns("Town")
        Me.m_Town_kbn1Column = Me.Columns("Town_kbn1")
        Me.m_Town_kbn2Column = Me.Columns("Town_kbn2")
        Me.m_Town_kbn3Column = Me.Columns("Town_kbn3")
        Me.m_Town_kbn4Column = Me.Columns("Town_kbn4")
        Me.m_Update_kbnColumn = Me.Columns("Update_kbn")
        Me.m_Change_kbnColumn = Me.Columns("Change_kbn")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Each column has a name, a type, no expression, and MappingType.Element. The order of
        ' adds fixes the ordinals: Code is 0, Pref 6, Town_kbn1 9, and Data_state 20.
        Me.m_CodeColumn = New DataColumn("Code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CodeColumn)
        Me.m_Postal_oldColumn = New DataColumn("Postal_old", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Postal_oldColumn)
        Me.m_Postal_newColumn = New DataColumn("Postal_new", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Postal_newColumn)
        Me.m_Pref_kanaColumn = New DataColumn("Pref_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pref_kanaColumn)
        Me.m_City_kanaColumn = New DataColumn("City_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_City_kanaColumn)
        Me.m_Town_kanaColumn = New DataColumn("Town_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Town_kanaColumn)
        Me.m_PrefColumn = New DataColumn("Pref", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PrefColumn)
        Me.m_CityColumn = New DataColumn("City", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CityColumn)
        Me.m_TownColumn = New DataColumn("Town", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TownColumn)
        ' Town_kbn1 to Town_kbn4, Update_kbn and Change_kbn take enum types from the common Enums
        ' namespace as their DataType, rather than Integer.
        Me.m_Town_kbn1Column = New DataColumn("Town_kbn1", GetType(Global.FENDAZA.Common.Enums.TownKbn1), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Town_kbn1Column)
        Me.m_Town_kbn2Column = New DataColumn("Town_kbn2", GetType(Global.FENDAZA.Common.Enums.TownKbn2), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Town_kbn2Column)
        Me.m_Town_kbn3Column = New DataColumn("Town_kbn3", GetType(Global.FENDAZA.Common.Enums.TownKbn3), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Town_kbn3Column)
        Me.m_Town_kbn4Column = New DataColumn("Town_kbn4", GetType(Global.FENDAZA.Common.Enums.TownKbn4), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Town_kbn4Column)
        Me.m_Update_kbnColumn = New DataColumn("Update_kbn", GetType(Global.FENDAZA.Common.Enums.UpdateKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_kbnColumn)
        Me.m_Change_kbnColumn = New DataColumn("Change_kbn", GetType(Global.FENDAZA.Common.Enums.ChangeKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Change_kbnColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' No column sets a default value, so the date and user id columns read DBNull on a new row
        ' until the caller writes them.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row stays detached
    ''' until it is passed to AddPostalRow.
    ''' </summary>
    Public Function NewPostalRow() As PostalRow
        Return CType(Me.NewRow, PostalRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it builds, including loaded and merged rows, so each
    ''' row in this table is a PostalRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New PostalRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates row arrays, for example for Select, so those
    ''' arrays can be cast to PostalRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(PostalRow)
    End Function
End Class
End Namespace
