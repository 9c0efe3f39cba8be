Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class TreatmentTable
    Inherits DataTable

    ''' <summary>
    ''' Thirty-three cached column references, one for each column built in InitClass. They are the
    ''' only state this class adds to DataTable. The Friend properties below return them, so row
    ''' code can read and write cells without a name lookup each time.
    ''' </summary>
    Private m_LevelColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Parent_treatment_idColumn As DataColumn
    Private m_Treatment_nameColumn As DataColumn
    Private m_Short_nameColumn As DataColumn
    Private m_Insurance_flagColumn As DataColumn
    Private m_Document_idColumn As DataColumn
    Private m_PriceColumn As DataColumn
    Private m_TimeColumn As DataColumn
    Private m_Course_flagColumn As DataColumn
    Private m_Course_countColumn As DataColumn
    Private m_Course_expire_kbnColumn As DataColumn
    Private m_Course_expire_monthsColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Remarks_textColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Treatment_category_idColumn As DataColumn
    Private m_Online_reservation_flagColumn As DataColumn
    Private m_Online_reservation_nameColumn As DataColumn
    Private m_Reservation_mail_textColumn As DataColumn
    Private m_Cancel_mail_textColumn As DataColumn
    Private m_Announce_mail_textColumn As DataColumn
    Private m_Reserve_remarkColumn As DataColumn
    Private m_Ex_base_idColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Treatment_typeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes the table name to the base and builds every column at once. The table has its full
    ''' schema before NewTreatmentRow can be called, and InitVars is not needed on this path.
    ''' </summary>
    Friend Sub New()
        MyBase.New("TreatmentTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Friend keeps these accessors inside the assembly. Each one returns whatever column its field
    ''' holds at that moment, so on a clone the result is the clone's own column only after InitVars
    ''' has run.
    ''' </summary>
    Friend ReadOnly Property LevelColumn() As DataColumn
        Get
            Return Me.m_LevelColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Parent_treatment_id has the same Integer type as Treatment_id, but this table defines no
    ''' relation or key between them, so any value is accepted here.
    ''' </summary>
    Friend ReadOnly Property Parent_treatment_idColumn() As DataColumn
        Get
            Return Me.m_Parent_treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Short_nameColumn() As DataColumn
        Get
            Return Me.m_Short_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_flagColumn() As DataColumn
        Get
            Return Me.m_Insurance_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Document_idColumn() As DataColumn
        Get
            Return Me.m_Document_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The column behind this property is Decimal, so amounts keep their exact base-10 digits; for
    ''' example, 0.1 plus 0.2 stays 0.3 rather than picking up binary rounding.
    ''' </summary>
    Friend ReadOnly Property PriceColumn() As DataColumn
        Get
            Return Me.m_PriceColumn
        End Get
    End Property

    Friend ReadOnly Property TimeColumn() As DataColumn
        Get
            Return Me.m_TimeColumn
        End Get
    End Property

    Friend ReadOnly Property Course_flagColumn() As DataColumn
        Get
            Return Me.m_Course_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Course_countColumn() As DataColumn
        Get
            Return Me.m_Course_countColumn
        End Get
    End Property

    Friend ReadOnly Property Course_expire_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_expire_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Course_expire_monthsColumn() As DataColumn
        Get
            Return Me.m_Course_expire_monthsColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Remarks_textColumn() As DataColumn
        Get
            Return Me.m_Remarks_textColumn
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

    Friend ReadOnly Property Treatment_category_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_flagColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_nameColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_mail_textColumn() As DataColumn
        Get
            Return Me.m_Reservation_mail_textColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_mail_textColumn() As DataColumn
        Get
            Return Me.m_Cancel_mail_textColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_mail_textColumn() As DataColumn
        Get
            Return Me.m_Announce_mail_textColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_remarkColumn() As DataColumn
        Get
            Return Me.m_Reserve_remarkColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_base_idColumn() As DataColumn
        Get
            Return Me.m_Ex_base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_typeColumn() As DataColumn
        Get
            Return Me.m_Treatment_typeColumn
        End Get
    End Property

    ''' <summary>
    ''' The last six columns, Base_id through Data_state, have the same names and types as the
    ''' matching columns of Tool_ProfFoodMstTable in this namespace.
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
    ''' Appends the row to Rows; the base class refuses a row that already belongs to a table, so
    ''' pass a row from NewTreatmentRow that has not been added yet.
    ''' </summary>
    Public Sub AddTreatmentRow(ByVal row As TreatmentRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates a blank instance through CreateInstance and copies the schema into
    ''' new column objects. InitVars then binds the cached fields by name to the clone's own
    ''' columns. Without that step, the clone's properties would return columns that are not in the
    ''' clone, and any cell access through them would fail or touch the wrong table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As TreatmentTable = CType(MyBase.Clone, TreatmentTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs an empty table of the same type, as in Clone, so the
    ''' copy stays a TreatmentTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New TreatmentTable()
    End Function

    ''' <summary>
    ''' Binds all 33 fields by column name. The indexer gives Nothing for a name it cannot find, so
    ''' a name changed in InitClass but not here leaves that field Nothing with no error until it is
    ''' used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_LevelColumn = Me.Columns("Level")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Parent_treatment_idColumn = Me.Columns("Parent_treatment_id")
        Me.m_Treatment_nameColumn = Me.Columns("Treatment_name")
        Me.m_Short_nameColumn = Me.Columns("Short_name")
        Me.m_Insurance_flagColumn = Me.Columns("Insurance_flag")
        Me.m_Document_idColumn = Me.Columns("Document_id")
        Me.m_PriceColumn = Me.Columns("Price")
        Me.m_TimeColumn = Me.Columns("Time")
        Me.m_Course_flagColumn = Me.Columns("Course_flag")
        Me.m_Course_countColumn = Me.Columns("Course_count")
        Me.m_Course_expire_kbnColumn = Me.Columns("Course_expire_kbn")
        Me.m_Course_expire_monthsColumn = Me.Columns("Course_expire_months")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Remarks_textColumn = Me.Columns("Remarks_text")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Treatment_category_idColumn = Me.Columns("Treatment_category_id")
        Me.m_Online_reservation_flagColumn = Me.Columns("Online_reservation_flag")
        Me.m_Online_reservation_nameColumn = Me.Columns("Online_reservation_name")
        Me.m_Reservation_mail_textColumn = Me.Columns("Reservation_mail_text")
        Me.m_Cancel_mail_textColumn = Me.Columns("Cancel_mail_text")
        Me.m_Announce_mail_textColumn = Me.Columns("Announce_mail_text")
        Me.m_Reserve_remarkColumn = Me.Columns("Reserve_remark")
        Me.m_Ex_base_idColumn = Me.Columns("Ex_base_id")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Treatment_typeColumn = Me.Columns("Treatment_type")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates and adds the columns in a fixed order, so ordinals run from 0 for Level to 32 for
    ''' Data_state. Any code that reads cells by position depends on this order. Each column is a
    ''' stored value, since the expression is Nothing, and serializes as an XML element. No primary
    ''' key, uniqueness rule or AllowDBNull setting is applied, so every column accepts DBNull and
    ''' duplicate values.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_LevelColumn = New DataColumn("Level", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LevelColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Parent_treatment_idColumn = New DataColumn("Parent_treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_treatment_idColumn)
        Me.m_Treatment_nameColumn = New DataColumn("Treatment_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_nameColumn)
        Me.m_Short_nameColumn = New DataColumn("Short_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Short_nameColumn)
        ' Boolean with DBNull allowed, so a cell can be True, False or empty. The same holds for
        ' Course_flag and Online_reservation_flag.
        Me.m_Insurance_flagColumn = New DataColumn("Insurance_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_flagColumn)
        Me.m_Document_idColumn = New DataColumn("Document_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Document_idColumn)
        ' Decimal rather than a floating type, so stored amounts keep their exact decimal digits.
        Me.m_PriceColumn = New DataColumn("Price", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PriceColumn)
        ' Time is held as a String, so the table does not check its format or treat it as a date
        ' or number.
        Me.m_TimeColumn = New DataColumn("Time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TimeColumn)
        Me.m_Course_flagColumn = New DataColumn("Course_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_flagColumn)
        ' Course_count is Decimal, not Integer, so fractional values such as 2.5 are stored as
        ' given.
        Me.m_Course_countColumn = New DataColumn("Course_count", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_countColumn)
        ' Typed as an enum, so only values of that enum type or DBNull can be stored;
        ' Course_expire_months beside it is a plain Integer with no range check.
        Me.m_Course_expire_kbnColumn = New DataColumn("Course_expire_kbn", GetType(Global.FENDAZA.Common.Enums.CourseExpireKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_expire_kbnColumn)
        Me.m_Course_expire_monthsColumn = New DataColumn("Course_expire_months", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_expire_monthsColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Remarks_textColumn = New DataColumn("Remarks_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Remarks_textColumn)
        ' Seq is an Integer with no uniqueness rule, so two rows may share a value, and the table
        ' does not order Rows by it.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date is a Date column; DBNull is the only way to leave it unset, because no
        ' default value is assigned.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Treatment_category_idColumn = New DataColumn("Treatment_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_category_idColumn)
        Me.m_Online_reservation_flagColumn = New DataColumn("Online_reservation_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_flagColumn)
        Me.m_Online_reservation_nameColumn = New DataColumn("Online_reservation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_nameColumn)
        ' The three mail text columns and Reserve_remark are plain String columns with no length
        ' limit set, since MaxLength keeps its default.
        Me.m_Reservation_mail_textColumn = New DataColumn("Reservation_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_mail_textColumn)
        Me.m_Cancel_mail_textColumn = New DataColumn("Cancel_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_mail_textColumn)
        Me.m_Announce_mail_textColumn = New DataColumn("Announce_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_mail_textColumn)
        Me.m_Reserve_remarkColumn = New DataColumn("Reserve_remark", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reserve_remarkColumn)
        Me.m_Ex_base_idColumn = New DataColumn("Ex_base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_base_idColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        ' Typed as an enum from a different namespace than the other enum columns; stored values
        ' must be of that enum type or DBNull.
        Me.m_Treatment_typeColumn = New DataColumn("Treatment_type", GetType(Global.FENDAZA.Common.TreatmentType), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_typeColumn)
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
        ' Data_state uses the same enum type as the Data_state column of Tool_ProfFoodMstTable.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds its row through NewRowFromBuilder below, which is why this cast to
    ''' TreatmentRow succeeds. The row carries all 33 columns, with every cell DBNull since no
    ''' defaults are set, and stays outside Rows until AddTreatmentRow is called.
    ''' </summary>
    Public Function NewTreatmentRow() As TreatmentRow
        Return CType(Me.NewRow, TreatmentRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every new row, including rows made during loading or merging,
    ''' so every row in this table is a TreatmentRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New TreatmentRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class this table produces, to match NewRowFromBuilder
    ''' above.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(TreatmentRow)
    End Function
End Class
End Namespace
