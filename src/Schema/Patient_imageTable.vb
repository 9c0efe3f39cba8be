Namespace Schema
''' <summary>
''' When stepping, the debugger passes over members of this class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_imageTable
    Inherits DataTable

    ''' <summary>
    ''' These fourteen fields are filled by InitClass and rebound by InitVars after Clone. The
    ''' accessors below hand them out unchanged.
    ''' </summary>
    Private m_Image_idColumn As DataColumn
    ''' <summary>
    ''' Image_id and Thumbnail_id are independent Integer columns. Nothing here requires
    ''' Thumbnail_id to equal the Image_id of any other row.
    ''' </summary>
    Private m_Thumbnail_idColumn As DataColumn
    ''' <summary>
    ''' File_name and Extra_path are separate strings. This table neither joins them into a path nor
    ''' checks that a file exists.
    ''' </summary>
    Private m_File_nameColumn As DataColumn
    Private m_Photo_dateColumn As DataColumn
    ''' <summary>
    ''' Tag and Memo are free-text strings with no length limit set here, since a DataColumn's
    ''' MaxLength stays unlimited unless it is assigned.
    ''' </summary>
    Private m_TagColumn As DataColumn
    Private m_MemoColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName becomes "Patient_imageTable", and InitClass adds all columns before the instance
    ''' is returned.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_imageTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Image_idColumn() As DataColumn
        Get
            Return Me.m_Image_idColumn
        End Get
    End Property

    Friend ReadOnly Property Thumbnail_idColumn() As DataColumn
        Get
            Return Me.m_Thumbnail_idColumn
        End Get
    End Property

    Friend ReadOnly Property File_nameColumn() As DataColumn
        Get
            Return Me.m_File_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Photo_dateColumn() As DataColumn
        Get
            Return Me.m_Photo_dateColumn
        End Get
    End Property

    Friend ReadOnly Property TagColumn() As DataColumn
        Get
            Return Me.m_TagColumn
        End Get
    End Property

    Friend ReadOnly Property MemoColumn() As DataColumn
        Get
            Return Me.m_MemoColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return Me.m_Extra_pathColumn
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
    ''' Rows.Add attaches a detached row created by NewPatient_imageRow. Adding a row that is
    ''' already in a table raises an exception.
    ''' </summary>
    Public Sub AddPatient_imageRow(ByVal row As Patient_imageRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Only the schema is copied. InitVars rebinds the fourteen fields by name so the copy's
    ''' accessors point at the copy's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_imageTable = CType(MyBase.Clone, Patient_imageTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class to create an empty table of this type, which Clone then casts.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_imageTable()
    End Function

    ''' <summary>
    ''' The names are looked up in Columns and must agree with InitClass. A mismatch leaves that
    ''' field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Image_idColumn = Me.Columns("Image_id")
        Me.m_Thumbnail_idColumn = Me.Columns("Thumbnail_id")
        Me.m_File_nameColumn = Me.Columns("File_name")
        Me.m_Photo_dateColumn = Me.Columns("Photo_date")
        Me.m_TagColumn = Me.Columns("Tag")
        Me.m_MemoColumn = Me.Columns("Memo")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The addition order sets ordinals 0 to 13, so Patient_id sits at position 6 rather than
    ''' first, and Data_state is at 13. No column gets an expression, a key or a non-null rule, so
    ''' rows may repeat Image_id and any value may be DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Image_idColumn = New DataColumn("Image_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_idColumn)
        Me.m_Thumbnail_idColumn = New DataColumn("Thumbnail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Thumbnail_idColumn)
        Me.m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_nameColumn)
        ' Photo_date is a Date kept apart from Create_date and Update_date. It holds a time part
        ' as well as a date.
        Me.m_Photo_dateColumn = New DataColumn("Photo_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Photo_dateColumn)
        Me.m_TagColumn = New DataColumn("Tag", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TagColumn)
        Me.m_MemoColumn = New DataColumn("Memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MemoColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extra_pathColumn)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast depends on NewRowFromBuilder returning Patient_imageRow. The row is detached, with
    ''' all fourteen values DBNull.
    ''' </summary>
    Public Function NewPatient_imageRow() As Patient_imageRow
        Return CType(Me.NewRow, Patient_imageRow)
    End Function

    ''' <summary>
    ''' The builder from the framework links the row to this table's columns.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_imageRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base class create arrays of Patient_imageRow when it returns sets of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_imageRow)
    End Function
End Class
End Namespace
