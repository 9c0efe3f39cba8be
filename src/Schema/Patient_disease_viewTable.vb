Namespace Schema
''' <summary>
''' The attribute makes the debugger pass over this class's members when stepping, so stepping into
''' a row or column call here lands back in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_disease_viewTable
    Inherits DataTable

    ''' <summary>
    ''' These twenty fields cache the DataColumn objects that this table owns. InitClass fills them
    ''' when the table is constructed, InitVars re-points them by name in a cloned table, and each
    ''' accessor property below returns the field unchanged.
    ''' </summary>
    Private m_Patient_disease_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    ''' <summary>
    ''' Start_date and End_date are two independent Date columns. Nothing in this table checks that
    ''' End_date is on or after Start_date, and either one may be DBNull.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    ''' <summary>
    ''' Syu_flag, Utagai_flag and Kyuusei_flag are Boolean columns with no default value. A flag
    ''' that was never set reads as DBNull, not False, so callers must test for null before using it
    ''' as a flag.
    ''' </summary>
    Private m_Syu_flagColumn As DataColumn
    Private m_Disease_codeColumn As DataColumn
    Private m_Patient_disease_nameColumn As DataColumn
    ''' <summary>
    ''' Tokuteitaisyo_kbn and Tenki_kbn are stored as plain strings, not as enum types, so this
    ''' table enforces no set of allowed values for them.
    ''' </summary>
    Private m_Tokuteitaisyo_kbnColumn As DataColumn
    Private m_Tenki_kbnColumn As DataColumn
    Private m_Utagai_flagColumn As DataColumn
    Private m_Kyuusei_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is the only column in this table typed by an application enum (DataState). Every
    ''' other column uses Integer, String, Date or Boolean.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to this assembly. The base call sets TableName, which names the
    ''' table inside a DataSet and becomes its element name when written as XML. InitClass must run
    ''' here so that the columns exist before any row is created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_disease_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors are Friend and read-only, so only code in this assembly reaches the DataColumn
    ''' objects through them. An accessor returns Nothing only when InitVars failed to find its
    ''' column by name.
    ''' </summary>
    Friend ReadOnly Property Patient_disease_idColumn() As DataColumn
        Get
            Return Me.m_Patient_disease_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property First_nameColumn() As DataColumn
        Get
            Return Me.m_First_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Last_nameColumn() As DataColumn
        Get
            Return Me.m_Last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Syu_flagColumn() As DataColumn
        Get
            Return Me.m_Syu_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return Me.m_Disease_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_disease_nameColumn() As DataColumn
        Get
            Return Me.m_Patient_disease_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Tokuteitaisyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Tokuteitaisyo_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Tenki_kbnColumn() As DataColumn
        Get
            Return Me.m_Tenki_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Utagai_flagColumn() As DataColumn
        Get
            Return Me.m_Utagai_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Kyuusei_flagColumn() As DataColumn
        Get
            Return Me.m_Kyuusei_flagColumn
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
    ''' The row must be detached, as rows from NewPatient_disease_viewRow are. Rows.Add throws if
    ''' the row already belongs to this or another table. The row becomes part of the table's data
    ''' only through this call.
    ''' </summary>
    Public Sub AddPatient_disease_viewRow(ByVal row As Patient_disease_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy receives the column schema but no rows. The base builds the copy and gives it its
    ''' own columns, then InitVars re-reads every field by name from the copy's Columns. This makes
    ''' the copy's accessors return columns that belong to the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_disease_viewTable = CType(MyBase.Clone, Patient_disease_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a fresh table of the same kind, as Clone does.
    ''' Returning the typed class is what keeps the CType in Clone from failing.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_disease_viewTable()
    End Function

    ''' <summary>
    ''' Every name here must match a name given in InitClass. A string lookup in Columns returns
    ''' Nothing for a missing name, so renaming a column in only one of the two methods leaves its
    ''' field and accessor returning Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_disease_idColumn = Me.Columns("Patient_disease_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Syu_flagColumn = Me.Columns("Syu_flag")
        Me.m_Disease_codeColumn = Me.Columns("Disease_code")
        Me.m_Patient_disease_nameColumn = Me.Columns("Patient_disease_name")
        Me.m_Tokuteitaisyo_kbnColumn = Me.Columns("Tokuteitaisyo_kbn")
        Me.m_Tenki_kbnColumn = Me.Columns("Tenki_kbn")
        Me.m_Utagai_flagColumn = Me.Columns("Utagai_flag")
        Me.m_Kyuusei_flagColumn = Me.Columns("Kyuusei_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, which fixes their ordinals from 0 (Patient_disease_id) to
    ''' 19 (Data_state). No column gets an expression, a key, a uniqueness rule or a non-null rule.
    ''' Every value is stored exactly as set, duplicate ids are accepted, and a new row starts with
    ''' all twenty values as DBNull.
    ''' </summary>
    Friend Sub InitClass()
        ' Integer columns convert what they are given where the framework can. Assigning the
        ' string "42" to Patient_disease_id stores 42, while "4a" is rejected with an
        ' ArgumentException.
        Me.m_Patient_disease_idColumn = New DataColumn("Patient_disease_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_disease_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        Me.m_Syu_flagColumn = New DataColumn("Syu_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syu_flagColumn)
        Me.m_Disease_codeColumn = New DataColumn("Disease_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_codeColumn)
        Me.m_Patient_disease_nameColumn = New DataColumn("Patient_disease_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_disease_nameColumn)
        Me.m_Tokuteitaisyo_kbnColumn = New DataColumn("Tokuteitaisyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tokuteitaisyo_kbnColumn)
        Me.m_Tenki_kbnColumn = New DataColumn("Tenki_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tenki_kbnColumn)
        Me.m_Utagai_flagColumn = New DataColumn("Utagai_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Utagai_flagColumn)
        Me.m_Kyuusei_flagColumn = New DataColumn("Kyuusei_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kyuusei_flagColumn)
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
    ''' NewRow obtains its row from NewRowFromBuilder, so this cast holds only while that override
    ''' returns Patient_disease_viewRow. The new row is detached, and its values stay DBNull until
    ''' set and passed to AddPatient_disease_viewRow.
    ''' </summary>
    Public Function NewPatient_disease_viewRow() As Patient_disease_viewRow
        Return CType(Me.NewRow, Patient_disease_viewRow)
    End Function

    ''' <summary>
    ''' The framework supplies the builder that ties the new row to this table's columns, and the
    ''' typed row is constructed around it.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_disease_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds row arrays, for example for
    ''' Select, so those arrays hold Patient_disease_viewRow objects.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_disease_viewRow)
    End Function
End Class
End Namespace
