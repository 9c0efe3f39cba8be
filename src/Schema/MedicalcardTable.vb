Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over every member of this typed table,
''' so a breakpoint is needed to stop inside it. The table holds 24 columns, and each one has a
''' private field that caches its DataColumn, so rows and callers reach a column without looking it
''' up by name.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class MedicalcardTable
    Inherits DataTable

    ''' <summary>
    ''' Each field must point at a column held in this table's own Columns collection. InitClass
    ''' creates the columns and sets the fields when the table is built, and InitVars points them
    ''' again after a clone.
    ''' </summary>
    Private m_Medicalcard_idColumn As DataColumn
    Private m_Patient_noColumn As DataColumn
    Private m_Document_typeColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Addupdate_dateColumn As DataColumn
    Private m_First_dateColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Ope_codeColumn As DataColumn
    Private m_DoctorColumn As DataColumn
    Private m_Nurse_code1Column As DataColumn
    Private m_Nurse_code2Column As DataColumn
    Private m_RemarkColumn As DataColumn
    Private m_Image_noColumn As DataColumn
    Private m_Page_noColumn As DataColumn
    Private m_Request_inspectionColumn As DataColumn
    Private m_End_inspectionColumn As DataColumn
    Private m_Staff_codeColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Because the constructor is Friend, only code in the same assembly can create the table. It
    ''' is named "MedicalcardTable" and gets its full column set at once through InitClass, so
    ''' NewMedicalcardRow can be used straight after construction.
    ''' </summary>
    Friend Sub New()
        MyBase.New("MedicalcardTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors only return the cached fields. They are Friend, so code outside the
    ''' assembly reaches values through rows rather than through these columns.
    ''' </summary>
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

    Friend ReadOnly Property First_dateColumn() As DataColumn
        Get
            Return Me.m_First_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Ope_codeColumn() As DataColumn
        Get
            Return Me.m_Ope_codeColumn
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    Friend ReadOnly Property Nurse_code1Column() As DataColumn
        Get
            Return Me.m_Nurse_code1Column
        End Get
    End Property

    Friend ReadOnly Property Nurse_code2Column() As DataColumn
        Get
            Return Me.m_Nurse_code2Column
        End Get
    End Property

    Friend ReadOnly Property RemarkColumn() As DataColumn
        Get
            Return Me.m_RemarkColumn
        End Get
    End Property

    Friend ReadOnly Property Image_noColumn() As DataColumn
        Get
            Return Me.m_Image_noColumn
        End Get
    End Property

    Friend ReadOnly Property Page_noColumn() As DataColumn
        Get
            Return Me.m_Page_noColumn
        End Get
    End Property

    Friend ReadOnly Property Request_inspectionColumn() As DataColumn
        Get
            Return Me.m_Request_inspectionColumn
        End Get
    End Property

    Friend ReadOnly Property End_inspectionColumn() As DataColumn
        Get
            Return Me.m_End_inspectionColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_codeColumn() As DataColumn
        Get
            Return Me.m_Staff_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_idColumn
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
    ''' The row should come from NewMedicalcardRow on this table. The base Rows.Add throws if the
    ''' row already belongs to a table, which includes adding the same row here twice. A successful
    ''' add appends the row in the Added state.
    ''' </summary>
    Public Sub AddMedicalcardRow(ByVal row As MedicalcardRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema but no rows into a table made by CreateInstance. InitVars
    ''' then reads each field again by name from the clone's own Columns, so the clone's typed
    ''' accessors refer to the columns the clone actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As MedicalcardTable = CType(MyBase.Clone, MedicalcardTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this to get an empty instance of the right type, which is why the CType
    ''' in Clone to MedicalcardTable succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New MedicalcardTable()
    End Function

    ''' <summary>
    ''' Each lookup goes by name through the Columns indexer, which returns Nothing when no column
    ''' matches. If a name changes in InitClass, it must change here too, or that field ends up
    ''' Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medicalcard_idColumn = Me.Columns("Medicalcard_id")
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Document_typeColumn = Me.Columns("Document_type")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Addupdate_dateColumn = Me.Columns("Addupdate_date")
        Me.m_First_dateColumn = Me.Columns("First_date")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Ope_codeColumn = Me.Columns("Ope_code")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_Nurse_code1Column = Me.Columns("Nurse_code1")
        Me.m_Nurse_code2Column = Me.Columns("Nurse_code2")
        Me.m_RemarkColumn = Me.Columns("Remark")
        Me.m_Image_noColumn = Me.Columns("Image_no")
        Me.m_Page_noColumn = Me.Columns("Page_no")
        Me.m_Request_inspectionColumn = Me.Columns("Request_inspection")
        Me.m_End_inspectionColumn = Me.Columns("End_inspection")
        Me.m_Staff_codeColumn = Me.Columns("Staff_code")
        Me.m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes each column's ordinal: Medicalcard_id is 0, Seq is 3,
    ''' Remark is 11 and Data_state is 23. A row's ItemArray therefore holds 24 values in this
    ''' order, and positional loads must follow it. A Nothing expression makes each column a plain
    ''' stored value, and MappingType.Element writes each as a child element in XML. AllowDBNull is
    ''' left at its default, so any column may hold DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Medicalcard_idColumn = New DataColumn("Medicalcard_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalcard_idColumn)
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_Document_typeColumn = New DataColumn("Document_type", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Document_typeColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Date columns store full DateTime values, so a time of day is kept along with the date.
        Me.m_Addupdate_dateColumn = New DataColumn("Addupdate_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Addupdate_dateColumn)
        Me.m_First_dateColumn = New DataColumn("First_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_dateColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Ope_codeColumn = New DataColumn("Ope_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ope_codeColumn)
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        Me.m_Nurse_code1Column = New DataColumn("Nurse_code1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nurse_code1Column)
        Me.m_Nurse_code2Column = New DataColumn("Nurse_code2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nurse_code2Column)
        Me.m_RemarkColumn = New DataColumn("Remark", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarkColumn)
        Me.m_Image_noColumn = New DataColumn("Image_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_noColumn)
        Me.m_Page_noColumn = New DataColumn("Page_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Page_noColumn)
        ' Request_inspection and End_inspection are the only Boolean columns in this table. Each
        ' accepts True, False or DBNull.
        Me.m_Request_inspectionColumn = New DataColumn("Request_inspection", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Request_inspectionColumn)
        Me.m_End_inspectionColumn = New DataColumn("End_inspection", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_inspectionColumn)
        Me.m_Staff_codeColumn = New DataColumn("Staff_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_codeColumn)
        Me.m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_idColumn)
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
        ' Data_state is typed by the DataState enum rather than Integer, so its values come back
        ' as that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always yields a MedicalcardRow with this
    ''' table's schema. The row stays detached until AddMedicalcardRow adds it.
    ''' </summary>
    Public Function NewMedicalcardRow() As MedicalcardRow
        Return CType(Me.NewRow, MedicalcardRow)
    End Function

    ''' <summary>
    ''' The base table calls this for each row it creates, both through NewRow and during loads, so
    ''' every row in this table is a MedicalcardRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New MedicalcardRow(builder)
    End Function

    ''' <summary>
    ''' This tells the base table which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(MedicalcardRow)
    End Function
End Class
End Namespace
