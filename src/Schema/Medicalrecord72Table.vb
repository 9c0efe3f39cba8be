Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over this typed table. The table
''' defines 22 columns, each reached through a cached private field. Its flag columns are Integer
''' rather than Boolean, so they can hold values other than 0 and 1.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medicalrecord72Table
    Inherits DataTable

    ''' <summary>
    ''' InitClass assigns these fields at construction, and InitVars assigns them again by name
    ''' after a clone. Every field has to refer to a column in this table's Columns collection.
    ''' </summary>
    Private m_Medicalrecord72_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medicalrecord_category_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_VersionColumn As DataColumn
    Private m_DoctorColumn As DataColumn
    Private m_Root_idColumn As DataColumn
    Private m_Copied_flag_nagoyaColumn As DataColumn
    Private m_Copied_flag_osakaColumn As DataColumn
    Private m_Copied_flag_ginzaColumn As DataColumn
    Private m_Copied_flag_shinjukuColumn As DataColumn
    Private m_Not_editable_flagColumn As DataColumn
    Private m_Hide_flagColumn As DataColumn
    Private m_Visit_timeColumn As DataColumn
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can construct the table. It is named "Medicalrecord72Table"
    ''' and receives all its columns from InitClass before the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Medicalrecord72Table")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Medicalrecord72_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord72_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_category_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property VersionColumn() As DataColumn
        Get
            Return Me.m_VersionColumn
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    ''' <summary>
    ''' Root_id is a plain Integer column. No DataRelation or constraint ties it to
    ''' Medicalrecord72_id in this table.
    ''' </summary>
    Friend ReadOnly Property Root_idColumn() As DataColumn
        Get
            Return Me.m_Root_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The four Copied_flag columns, Not_editable_flag and Hide_flag are all Integer columns. The
    ''' table does not limit them to particular values.
    ''' </summary>
    Friend ReadOnly Property Copied_flag_nagoyaColumn() As DataColumn
        Get
            Return Me.m_Copied_flag_nagoyaColumn
        End Get
    End Property

    Friend ReadOnly Property Copied_flag_osakaColumn() As DataColumn
        Get
            Return Me.m_Copied_flag_osakaColumn
        End Get
    End Property

    Friend ReadOnly Property Copied_flag_ginzaColumn() As DataColumn
        Get
            Return Me.m_Copied_flag_ginzaColumn
        End Get
    End Property

    Friend ReadOnly Property Copied_flag_shinjukuColumn() As DataColumn
        Get
            Return Me.m_Copied_flag_shinjukuColumn
        End Get
    End Property

    Friend ReadOnly Property Not_editable_flagColumn() As DataColumn
        Get
            Return Me.m_Not_editable_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Hide_flagColumn() As DataColumn
        Get
            Return Me.m_Hide_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Visit_time, Start_time and End_time are Date columns, so each stores a full DateTime, both
    ''' date and time of day.
    ''' </summary>
    Friend ReadOnly Property Visit_timeColumn() As DataColumn
        Get
            Return Me.m_Visit_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Start_timeColumn() As DataColumn
        Get
            Return Me.m_Start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property End_timeColumn() As DataColumn
        Get
            Return Me.m_End_timeColumn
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
    ''' The base Rows.Add throws if the row already belongs to a table, so a row from
    ''' NewMedicalrecord72Row can be added only once. It enters the Added state.
    ''' </summary>
    Public Sub AddMedicalrecord72Row(ByVal row As Medicalrecord72Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The clone keeps the schema and drops the rows. InitVars points each field at the clone's own
    ''' column so the clone's accessors address what it holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Medicalrecord72Table = CType(MyBase.Clone, Medicalrecord72Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this to obtain a new instance of this exact type, so Clone's CType to
    ''' Medicalrecord72Table succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Medicalrecord72Table()
    End Function

    ''' <summary>
    ''' The names must match those in InitClass. The Columns indexer returns Nothing for a name it
    ''' cannot find, which would leave that field empty.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medicalrecord72_idColumn = Me.Columns("Medicalrecord72_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medicalrecord_category_idColumn = Me.Columns("Medicalrecord_category_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_VersionColumn = Me.Columns("Version")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_Root_idColumn = Me.Columns("Root_id")
        Me.m_Copied_flag_nagoyaColumn = Me.Columns("Copied_flag_nagoya")
        Me.m_Copied_flag_osakaColumn = Me.Columns("Copied_flag_osaka")
        Me.m_Copied_flag_ginzaColumn = Me.Columns("Copied_flag_ginza")
        Me.m_Copied_flag_shinjukuColumn = Me.Columns("Copied_flag_shinjuku")
        Me.m_Not_editable_flagColumn = Me.Columns("Not_editable_flag")
        Me.m_Hide_flagColumn = Me.Columns("Hide_flag")
        Me.m_Visit_timeColumn = Me.Columns("Visit_time")
        Me.m_Start_timeColumn = Me.Columns("Start_time")
        Me.m_End_timeColumn = Me.Columns("End_time")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order sets the ordinals: Medicalrecord72_id is 0, Version is 4, Copied_flag_nagoya
    ''' to Copied_flag_shinjuku are 7 to 10, Visit_time is 13 and Data_state is 21. A row's
    ''' ItemArray therefore holds 22 values in that order. Each column is stored rather than
    ''' computed, is written as an XML element and accepts DBNull, since AllowDBNull keeps its
    ''' default. No primary key is set.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Medicalrecord72_idColumn = New DataColumn("Medicalrecord72_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord72_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medicalrecord_category_idColumn = New DataColumn("Medicalrecord_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_category_idColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_VersionColumn = New DataColumn("Version", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_VersionColumn)
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        Me.m_Root_idColumn = New DataColumn("Root_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Root_idColumn)
        Me.m_Copied_flag_nagoyaColumn = New DataColumn("Copied_flag_nagoya", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Copied_flag_nagoyaColumn)
        Me.m_Copied_flag_osakaColumn = New DataColumn("Copied_flag_osaka", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Copied_flag_osakaColumn)
        Me.m_Copied_flag_ginzaColumn = New DataColumn("Copied_flag_ginza", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Copied_flag_ginzaColumn)
        Me.m_Copied_flag_shinjukuColumn = New DataColumn("Copied_flag_shinjuku", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Copied_flag_shinjukuColumn)
        Me.m_Not_editable_flagColumn = New DataColumn("Not_editable_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Not_editable_flagColumn)
        Me.m_Hide_flagColumn = New DataColumn("Hide_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hide_flagColumn)
        Me.m_Visit_timeColumn = New DataColumn("Visit_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_timeColumn)
        Me.m_Start_timeColumn = New DataColumn("Start_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_timeColumn)
        Me.m_End_timeColumn = New DataColumn("End_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_timeColumn)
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
        ' Data_state holds values of the DataState enum rather than plain integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow routes through NewRowFromBuilder, so the cast always yields a Medicalrecord72Row. The
    ''' row stays detached until AddMedicalrecord72Row adds it.
    ''' </summary>
    Public Function NewMedicalrecord72Row() As Medicalrecord72Row
        Return CType(Me.NewRow, Medicalrecord72Row)
    End Function

    ''' <summary>
    ''' The base table calls this for each row it creates, including rows made during loads, so
    ''' every row here is a Medicalrecord72Row.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Medicalrecord72Row(builder)
    End Function

    ''' <summary>
    ''' This reports the row type that the base table uses when it creates typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Medicalrecord72Row)
    End Function
End Class
End Namespace
