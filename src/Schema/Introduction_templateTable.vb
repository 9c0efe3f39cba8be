Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this table's code instead of entering it, which
''' keeps stepping focused on the callers of the twenty-five column accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Introduction_templateTable
    Inherits DataTable

    ''' <summary>
    ''' Twenty-five cached column references, one per column built in InitClass. The accessors
    ''' return these fields directly, so they must be refreshed by InitVars whenever the table is
    ''' produced by Clone instead of by the constructor.
    ''' </summary>
    Private m_Introduction_template_idColumn As DataColumn
    Private m_Introduction_template_nameColumn As DataColumn
    Private m_Institution_idColumn As DataColumn
    Private m_ZipcodeColumn As DataColumn
    Private m_Address1Column As DataColumn
    Private m_Address2Column As DataColumn
    ''' <summary>
    ''' Doctor is a plain String column, just like the address and text columns around it.
    ''' </summary>
    Private m_DoctorColumn As DataColumn
    ''' <summary>
    ''' Name_title_kbn is the only field here whose column is typed with the NameTitle enum and not
    ''' a built-in type.
    ''' </summary>
    Private m_Name_title_kbnColumn As DataColumn
    Private m_DiseasenameColumn As DataColumn
    Private m_Introduction_goalColumn As DataColumn
    Private m_AnamnesisColumn As DataColumn
    Private m_ConditionColumn As DataColumn
    ''' <summary>
    ''' The name Meidcal is used as it stands in the field, the accessor, the InitVars lookup and
    ''' the InitClass column name. All four must keep the identical spelling, or the lookup in
    ''' InitVars returns Nothing.
    ''' </summary>
    Private m_MeidcalColumn As DataColumn
    Private m_Drug_nowColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_ServicesColumn As DataColumn
    Private m_ContentColumn As DataColumn
    ''' <summary>
    ''' Institution_name sits beside Institution_id as a separate String column. The table does not
    ''' link or check the two against each other.
    ''' </summary>
    Private m_Institution_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName, and InitClass then adds all twenty-five columns, so the
    ''' table can take rows immediately. Friend keeps construction inside the assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Introduction_templateTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column object instead of searching Columns by name. It reflects the last
    ''' run of InitClass or InitVars on this instance.
    ''' </summary>
    Friend ReadOnly Property Introduction_template_idColumn() As DataColumn
        Get
            Return Me.m_Introduction_template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Introduction_template_nameColumn() As DataColumn
        Get
            Return Me.m_Introduction_template_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Institution_idColumn() As DataColumn
        Get
            Return Me.m_Institution_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Zipcode is a String column, so leading zeros and separators are kept as entered, which an
    ''' Integer column would drop.
    ''' </summary>
    Friend ReadOnly Property ZipcodeColumn() As DataColumn
        Get
            Return Me.m_ZipcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column() As DataColumn
        Get
            Return Me.m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column() As DataColumn
        Get
            Return Me.m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    Friend ReadOnly Property Name_title_kbnColumn() As DataColumn
        Get
            Return Me.m_Name_title_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property DiseasenameColumn() As DataColumn
        Get
            Return Me.m_DiseasenameColumn
        End Get
    End Property

    Friend ReadOnly Property Introduction_goalColumn() As DataColumn
        Get
            Return Me.m_Introduction_goalColumn
        End Get
    End Property

    Friend ReadOnly Property AnamnesisColumn() As DataColumn
        Get
            Return Me.m_AnamnesisColumn
        End Get
    End Property

    Friend ReadOnly Property ConditionColumn() As DataColumn
        Get
            Return Me.m_ConditionColumn
        End Get
    End Property

    ''' <summary>
    ''' Exposes the Meidcal column under the same spelling used in InitClass.
    ''' </summary>
    Friend ReadOnly Property MeidcalColumn() As DataColumn
        Get
            Return Me.m_MeidcalColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_nowColumn() As DataColumn
        Get
            Return Me.m_Drug_nowColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property ServicesColumn() As DataColumn
        Get
            Return Me.m_ServicesColumn
        End Get
    End Property

    Friend ReadOnly Property ContentColumn() As DataColumn
        Get
            Return Me.m_ContentColumn
        End Get
    End Property

    Friend ReadOnly Property Institution_nameColumn() As DataColumn
        Get
            Return Me.m_Institution_nameColumn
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
    ''' Attaches a typed row to Rows. A row that is already in this or another table makes Rows.Add
    ''' raise an ArgumentException; a row made by NewIntroduction_templateRow on this table and not
    ''' yet added is accepted.
    ''' </summary>
    Public Sub AddIntroduction_templateRow(ByVal row As Introduction_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone instantiates the copy through CreateInstance and copies the schema but no
    ''' rows. InitVars then points all twenty-five fields at the clone's own Columns by name, so the
    ''' copy's accessors never hand out this table's column objects.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Introduction_templateTable = CType(MyBase.Clone, Introduction_templateTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a blank table of the same class, Clone included.
    ''' Returning Introduction_templateTable keeps the CType in Clone valid.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Introduction_templateTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by looking its name up in Columns. A lookup that finds no column gives
    ''' Nothing without raising, so a name that drifts from InitClass shows up later as a Nothing
    ''' accessor rather than here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Introduction_template_idColumn = Me.Columns("Introduction_template_id")
        Me.m_Introduction_template_nameColumn = Me.Columns("Introduction_template_name")
        Me.m_Institution_idColumn = Me.Columns("Institution_id")
        Me.m_ZipcodeColumn = Me.Columns("Zipcode")
        Me.m_Address1Column = Me.Columns("Address1")
        Me.m_Address2Column = Me.Columns("Address2")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_Name_title_kbnColumn = Me.Columns("Name_title_kbn")
        Me.m_DiseasenameColumn = Me.Columns("Diseasename")
        Me.m_Introduction_goalColumn = Me.Columns("Introduction_goal")
        Me.m_AnamnesisColumn = Me.Columns("Anamnesis")
        Me.m_ConditionColumn = Me.Columns("Condition")
        Me.m_MeidcalColumn = Me.Columns("Meidcal")
        Me.m_Drug_nowColumn = Me.Columns("Drug_now")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_ServicesColumn = Me.Columns("Services")
        Me.m_ContentColumn = Me.Columns("Content")
        Me.m_Institution_nameColumn = Me.Columns("Institution_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order fixes the ordinals. Introduction_template_id is 0, Name_title_kbn is 7,
    ''' Meidcal is 12, Seq is 15, Institution_name is 18, Base_id is 19, and Data_state is 24, for
    ''' twenty-five columns in all. Each column uses a Nothing expression, so it stores values, and
    ''' MappingType.Element serializes it as an XML element. No primary key is defined, and DBNull
    ''' is allowed by default.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Introduction_template_idColumn = New DataColumn("Introduction_template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduction_template_idColumn)
        Me.m_Introduction_template_nameColumn = New DataColumn("Introduction_template_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduction_template_nameColumn)
        Me.m_Institution_idColumn = New DataColumn("Institution_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Institution_idColumn)
        Me.m_ZipcodeColumn = New DataColumn("Zipcode", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZipcodeColumn)
        Me.m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address1Column)
        Me.m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address2Column)
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        ' The enum type means values read from Name_title_kbn come back as NameTitle members and
        ' not as integers.
        Me.m_Name_title_kbnColumn = New DataColumn("Name_title_kbn", GetType(Global.FENDAZA.Common.Enums.NameTitle), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Name_title_kbnColumn)
        Me.m_DiseasenameColumn = New DataColumn("Diseasename", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DiseasenameColumn)
        Me.m_Introduction_goalColumn = New DataColumn("Introduction_goal", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduction_goalColumn)
        Me.m_AnamnesisColumn = New DataColumn("Anamnesis", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AnamnesisColumn)
        Me.m_ConditionColumn = New DataColumn("Condition", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ConditionColumn)
        Me.m_MeidcalColumn = New DataColumn("Meidcal", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MeidcalColumn)
        Me.m_Drug_nowColumn = New DataColumn("Drug_now", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nowColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        ' Seq is an Integer column with no uniqueness constraint, so two templates may share the
        ' same Seq value.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_ServicesColumn = New DataColumn("Services", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ServicesColumn)
        Me.m_ContentColumn = New DataColumn("Content", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ContentColumn)
        Me.m_Institution_nameColumn = New DataColumn("Institution_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Institution_nameColumn)
        ' Base_id begins the six columns that close every table in this schema: Base_id, the
        ' create and update date and user columns, and Data_state.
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
        ' Data_state is typed with the DataState enum, so reads give enum values.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow passes through NewRowFromBuilder, so the returned row is always an
    ''' Introduction_templateRow and the cast cannot fail. It stays detached until
    ''' AddIntroduction_templateRow is called.
    ''' </summary>
    Public Function NewIntroduction_templateRow() As Introduction_templateRow
        Return CType(Me.NewRow, Introduction_templateRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each new row, which guarantees that Rows contains only typed
    ''' rows.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Introduction_templateRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type it uses when it allocates typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Introduction_templateRow)
    End Function
End Class
End Namespace
