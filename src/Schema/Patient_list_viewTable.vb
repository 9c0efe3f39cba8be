Namespace Schema
''' <summary>
''' Typed DataTable with 32 columns, all built by the constructor. Each column is reachable both
''' through the normal Columns collection and through a cached DataColumn field. Rows created by
''' this table are Patient_list_viewRow instances. The DebuggerStepThrough attribute makes the
''' debugger step over its members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_list_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references, one per column. InitClass assigns them when it creates the
    ''' columns, and InitVars reassigns them by name after a clone. The typed ...Column properties
    ''' return these fields, so each field must point at a column that is in this table's own
    ''' Columns collection.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    Private m_First_name_kanaColumn As DataColumn
    Private m_Last_name_kanaColumn As DataColumn
    Private m_Birth_nameColumn As DataColumn
    Private m_Sex_kbnColumn As DataColumn
    Private m_Birth_dateColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_Home_phoneColumn As DataColumn
    Private m_Mobile_phoneColumn As DataColumn
    Private m_Mail_personalColumn As DataColumn
    Private m_Mail_mobileColumn As DataColumn
    ''' <summary>
    ''' Home and "other" addresses each take three separate String columns: a zip code and two
    ''' address lines. Nothing in the table joins or checks them.
    ''' </summary>
    Private m_Zip_code_homeColumn As DataColumn
    Private m_Address_home1Column As DataColumn
    Private m_Address_home2Column As DataColumn
    Private m_Zip_code_otherColumn As DataColumn
    Private m_Address_other1Column As DataColumn
    Private m_Address_other2Column As DataColumn
    Private m_First_visit_dateColumn As DataColumn
    Private m_Point_member_flagColumn As DataColumn
    ''' <summary>
    ''' Special_id1 to Special_id3 are three parallel Integer columns, so a row can hold at most
    ''' three such ids. Adding a fourth means a new field, property, InitVars line and InitClass
    ''' pair.
    ''' </summary>
    Private m_Special_id1Column As DataColumn
    Private m_Special_id2Column As DataColumn
    Private m_Special_id3Column As DataColumn
    Private m_Reception_dateColumn As DataColumn
    Private m_PrecautionsColumn As DataColumn
    Private m_Initial_base_idColumn As DataColumn
    Private m_Old_medical_noColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    Private m_Member_idColumn As DataColumn
    Private m_Bpass_idColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly can call New directly; the base class reaches it
    ''' through CreateInstance. Passing the name to MyBase.New sets TableName before any column
    ''' exists. InitClass then adds the full schema, so every instance starts with all 32 columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_list_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field instead of looking the column up by name on each call. Callers
    ''' therefore get the same DataColumn object that InitClass created or that InitVars rebound.
    ''' Friend keeps the column objects inside the assembly.
    ''' </summary>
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

    Friend ReadOnly Property First_name_kanaColumn() As DataColumn
        Get
            Return Me.m_First_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Last_name_kanaColumn() As DataColumn
        Get
            Return Me.m_Last_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_nameColumn() As DataColumn
        Get
            Return Me.m_Birth_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Sex_kbn is a plain Integer column here. Patient_search_viewTable types the same column name
    ''' with Enums.Sex, so copying values between the two tables needs a conversion.
    ''' </summary>
    Friend ReadOnly Property Sex_kbnColumn() As DataColumn
        Get
            Return Me.m_Sex_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return Me.m_Birth_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Age is stored like any other Integer column and has no expression. It keeps whatever value
    ''' was written and is not recalculated from Birth_date.
    ''' </summary>
    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Home_phoneColumn() As DataColumn
        Get
            Return Me.m_Home_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Mobile_phoneColumn() As DataColumn
        Get
            Return Me.m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personalColumn() As DataColumn
        Get
            Return Me.m_Mail_personalColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As DataColumn
        Get
            Return Me.m_Mail_mobileColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return Me.m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As DataColumn
        Get
            Return Me.m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As DataColumn
        Get
            Return Me.m_Address_home2Column
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As DataColumn
        Get
            Return Me.m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As DataColumn
        Get
            Return Me.m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As DataColumn
        Get
            Return Me.m_Address_other2Column
        End Get
    End Property

    Friend ReadOnly Property First_visit_dateColumn() As DataColumn
        Get
            Return Me.m_First_visit_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Point_member_flag is an Integer in this table, but Patient_search_viewTable declares it
    ''' Boolean. Code that tests it here must compare numbers, not True or False.
    ''' </summary>
    Friend ReadOnly Property Point_member_flagColumn() As DataColumn
        Get
            Return Me.m_Point_member_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Special_id1Column() As DataColumn
        Get
            Return Me.m_Special_id1Column
        End Get
    End Property

    Friend ReadOnly Property Special_id2Column() As DataColumn
        Get
            Return Me.m_Special_id2Column
        End Get
    End Property

    Friend ReadOnly Property Special_id3Column() As DataColumn
        Get
            Return Me.m_Special_id3Column
        End Get
    End Property

    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return Me.m_Reception_dateColumn
        End Get
    End Property

    Friend ReadOnly Property PrecautionsColumn() As DataColumn
        Get
            Return Me.m_PrecautionsColumn
        End Get
    End Property

    Friend ReadOnly Property Initial_base_idColumn() As DataColumn
        Get
            Return Me.m_Initial_base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Old_medical_noColumn() As DataColumn
        Get
            Return Me.m_Old_medical_noColumn
        End Get
    End Property

    ''' <summary>
    ''' Data_state is an Integer here, whereas the mail-text, numbering and search tables declare it
    ''' with Enums.DataState.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    Friend ReadOnly Property Member_idColumn() As DataColumn
        Get
            Return Me.m_Member_idColumn
        End Get
    End Property

    Friend ReadOnly Property Bpass_idColumn() As DataColumn
        Get
            Return Me.m_Bpass_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Puts the row into Rows, which fires the usual DataTable row events and applies any
    ''' constraints. DataTable raises an ArgumentException for a row that already belongs to a
    ''' table. The normal order is NewPatient_list_viewRow, then fill the fields, then this method.
    ''' </summary>
    Public Sub AddPatient_list_viewRow(ByVal row As Patient_list_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone returns a new instance of this class with the same schema and no rows.
    ''' InitVars then rebinds each cached field by column name to the columns in the clone's own
    ''' Columns collection. Without that step, the clone's typed properties would not be tied to the
    ''' clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_list_viewTable = CType(MyBase.Clone, Patient_list_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Factory that the base class calls whenever it needs a new empty table of this exact type, as
    ''' Clone does. Because it runs the constructor, the instance it returns already holds all 32
    ''' columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_list_viewTable()
    End Function

    ''' <summary>
    ''' Rebinds every cached field by looking up the column by name. The names must match the ones
    ''' used in InitClass. If a name does not match, the string indexer returns Nothing, and the
    ''' related ...Column property then returns Nothing as well.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_First_name_kanaColumn = Me.Columns("First_name_kana")
        Me.m_Last_name_kanaColumn = Me.Columns("Last_name_kana")
        Me.m_Birth_nameColumn = Me.Columns("Birth_name")
        Me.m_Sex_kbnColumn = Me.Columns("Sex_kbn")
        Me.m_Birth_dateColumn = Me.Columns("Birth_date")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Home_phoneColumn = Me.Columns("Home_phone")
        Me.m_Mobile_phoneColumn = Me.Columns("Mobile_phone")
        Me.m_Mail_personalColumn = Me.Columns("Mail_personal")
        Me.m_Mail_mobileColumn = Me.Columns("Mail_mobile")
        Me.m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        Me.m_Address_home1Column = Me.Columns("Address_home1")
        Me.m_Address_home2Column = Me.Columns("Address_home2")
        Me.m_Zip_code_otherColumn = Me.Columns("Zip_code_other")
        Me.m_Address_other1Column = Me.Columns("Address_other1")
        Me.m_Address_other2Column = Me.Columns("Address_other2")
        Me.m_First_visit_dateColumn = Me.Columns("First_visit_date")
        Me.m_Point_member_flagColumn = Me.Columns("Point_member_flag")
        Me.m_Special_id1Column = Me.Columns("Special_id1")
        Me.m_Special_id2Column = Me.Columns("Special_id2")
        Me.m_Special_id3Column = Me.Columns("Special_id3")
        Me.m_Reception_dateColumn = Me.Columns("Reception_date")
        Me.m_PrecautionsColumn = Me.Columns("Precautions")
        Me.m_Initial_base_idColumn = Me.Columns("Initial_base_id")
        Me.m_Old_medical_noColumn = Me.Columns("Old_medical_no")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
        Me.m_Member_idColumn = Me.Columns("Member_id")
        Me.m_Bpass_idColumn = Me.Columns("Bpass_id")
    End Sub

    ''' <summary>
    ''' Builds the schema, one create-and-add pair per column. Each column gets a .NET type and a
    ''' Nothing expression, so its value is stored rather than computed. MappingType.Element writes
    ''' it as a child element in XML output. Columns.Add gives ordinals in call order, so moving a
    ''' pair changes column indexes. Adding the same name twice throws DuplicateNameException.
    ''' </summary>
    Friend Sub InitClass()
        ' No primary key, Unique or AllowDBNull setting is applied. The table itself therefore
        ' accepts duplicate or DBNull Patient_id values.
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        Me.m_First_name_kanaColumn = New DataColumn("First_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_name_kanaColumn)
        Me.m_Last_name_kanaColumn = New DataColumn("Last_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_name_kanaColumn)
        Me.m_Birth_nameColumn = New DataColumn("Birth_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birth_nameColumn)
        Me.m_Sex_kbnColumn = New DataColumn("Sex_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_kbnColumn)
        ' Birth_date, First_visit_date and Reception_date are Date columns. Assigning a value that
        ' cannot be converted to Date throws when the field is set; the value is never stored as
        ' text.
        Me.m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birth_dateColumn)
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Home_phoneColumn = New DataColumn("Home_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Home_phoneColumn)
        Me.m_Mobile_phoneColumn = New DataColumn("Mobile_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mobile_phoneColumn)
        Me.m_Mail_personalColumn = New DataColumn("Mail_personal", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_personalColumn)
        Me.m_Mail_mobileColumn = New DataColumn("Mail_mobile", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_mobileColumn)
        Me.m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_homeColumn)
        Me.m_Address_home1Column = New DataColumn("Address_home1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_home1Column)
        Me.m_Address_home2Column = New DataColumn("Address_home2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_home2Column)
        Me.m_Zip_code_otherColumn = New DataColumn("Zip_code_other", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_otherColumn)
        Me.m_Address_other1Column = New DataColumn("Address_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_other1Column)
        Me.m_Address_other2Column = New DataColumn("Address_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_other2Column)
        Me.m_First_visit_dateColumn = New DataColumn("First_visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_visit_dateColumn)
        Me.m_Point_member_flagColumn = New DataColumn("Point_member_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_member_flagColumn)
        Me.m_Special_id1Column = New DataColumn("Special_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id1Column)
        Me.m_Special_id2Column = New DataColumn("Special_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id2Column)
        Me.m_Special_id3Column = New DataColumn("Special_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id3Column)
        Me.m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reception_dateColumn)
        Me.m_PrecautionsColumn = New DataColumn("Precautions", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PrecautionsColumn)
        Me.m_Initial_base_idColumn = New DataColumn("Initial_base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Initial_base_idColumn)
        Me.m_Old_medical_noColumn = New DataColumn("Old_medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Old_medical_noColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Member_idColumn = New DataColumn("Member_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Member_idColumn)
        ' Bpass_id is a String column. Most other id columns in this table are Integer:
        ' Patient_id, Special_id1 to Special_id3, Initial_base_id and Member_id.
        Me.m_Bpass_idColumn = New DataColumn("Bpass_id", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bpass_idColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row that already carries all 32 columns. NewRow builds it through
    ''' NewRowFromBuilder, which is why the cast to Patient_list_viewRow succeeds. The row is not in
    ''' Rows until it is passed to AddPatient_list_viewRow.
    ''' </summary>
    Public Function NewPatient_list_viewRow() As Patient_list_viewRow
        Return CType(Me.NewRow, Patient_list_viewRow)
    End Function

    ''' <summary>
    ''' The base class calls this to create each row, both from NewRow and when rows are loaded into
    ''' the table. Returning the typed row here makes every row of this table a
    ''' Patient_list_viewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_list_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class it holds. The base class uses this when it creates
    ''' typed row arrays, for example for Select results.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_list_viewRow)
    End Function
End Class
End Namespace
